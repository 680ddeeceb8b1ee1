''' <summary>
''' The customers of the StrataFrameSample database (table dbo.Customers), with the same columns as
''' StrataFrameSampleDataSet.Customers.
''' </summary>
Public Class CustomerBO
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New()
        ' The container takes ownership, so this object is disposed along with it; passing Nothing
        ' fails here with a NullReferenceException.
        container.Add(Me)
    End Sub

    ''' <summary>Loads at most Count customers.</summary>
    Public Sub FillTop(ByVal Count As Integer)
        ' Count goes in as an Int parameter, not as text in the query; with no ORDER BY, which
        ' rows TOP keeps is left to the database.
        Using cmd As New SqlCommand("SELECT TOP (@Count) cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleName, " &
                                    "cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_State, cust_Postal, " &
                                    "cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, cust_PhoneNight, cust_PhoneNightType, " &
                                    "cust_Created, cust_Version FROM dbo.Customers")
            cmd.Parameters.Add("@Count", SqlDbType.Int).Value = Count
            Me.FillDataTable(cmd)
        End Using
    End Sub

End Class
