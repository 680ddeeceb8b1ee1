Imports RSSRenderingTest.StrataFrameSampleDataSetTableAdapters

''' <summary>Puts a known set of customers into StrataFrameSample through the program's table adapter.</summary>
Public Module Customers

    ''' <summary>
    ''' Every inserted row gets this creation time. Tests can then compare cust_Created against it
    ''' exactly.
    ''' </summary>
    Public ReadOnly Created As New Date(2024, 5, 17, 9, 30, 15)

    Public Sub Reset(ByVal count As Integer)
        Using connection As New SqlConnection(Global.RSSRenderingTest.Settings.Default.StrataFrameSampleConnectionString),
              command As New SqlCommand("DELETE FROM dbo.Customers", connection)
            connection.Open()
            command.ExecuteNonQuery()
        End Using
        Dim adapter As New CustomersTableAdapter
        For i As Integer = 1 To count
            adapter.Insert("Company " & i, "Mr", "First" & i, "M", "Last" & i, "", "1 Main St", "", "City" & i, "TX",
                           "75001", "USA", "c" & i & "@example.com", "555-0100", 1, "555-0200", 2, Created, 1)
        Next
    End Sub

End Module
