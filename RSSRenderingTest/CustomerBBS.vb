''' <summary>Binds the customers of its own CustomerBO for the report.</summary>
Public Class CustomerBBS
    Inherits MicroFour.StrataFrame.Business.BusinessBindingSource

    Public Sub New()
        Me.BusinessObject = New CustomerBO()
    End Sub

    ''' <summary>Loads at most Count customers into the business object.</summary>
    Public Sub QueryCustomers(ByVal Count As Integer)
        CType(Me.BusinessObject, CustomerBO).FillTop(Count)
    End Sub

End Class
