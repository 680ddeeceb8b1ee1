Imports RSSRenderingTest.StrataFrameSampleDataSetTableAdapters
Imports RSSRenderingTest.RSSRenderingDBDataSetTableAdapters

''' <summary>The table adapters and the business object against the SQL Server stand-in.</summary>
<Collection("Program")>
Public Class DataAccessTests

    <Fact>
    Public Sub CustomersRoundTripThroughTheAdapter()
        Customers.Reset(1)
        Dim adapter As New CustomersTableAdapter
        Dim table As New Global.RSSRenderingTest.StrataFrameSampleDataSet.CustomersDataTable
        ' After Reset(1) there is exactly one row, so FillTOP20000By reports 1 row filled.
        Assert.Equal(1, adapter.FillTOP20000By(table))
        Dim row As Global.RSSRenderingTest.StrataFrameSampleDataSet.CustomersRow = table(0)
        Assert.Equal({"Company 1", "First1", "c1@example.com"}, {row.cust_Company, row.cust_FirstName, row.cust_Email})
        ' 1, 2 and 1 are the phone-type and version literals that Customers.Reset passes to
        ' Insert.
        Assert.Equal({1, 2, 1}, {row.cust_PhoneDayType, row.cust_PhoneNightType, row.cust_Version})
        Assert.Equal(Customers.Created, row.cust_Created)

        row.cust_City = "Austin"
        ' Update sends only the row changed above, so one affected row is expected.
        Assert.Equal(1, adapter.Update(table))
        Dim updated = adapter.GetData()(0)
        Assert.Equal("Austin", updated.cust_City)

        ' Delete takes the key plus every column value as read back. The test expects one row
        ' removed, so these values must match what is stored.
        Assert.Equal(1, adapter.Delete(updated.cust_pk, updated.cust_Company, updated.cust_Prefix, updated.cust_FirstName,
                                       updated.cust_MiddleName, updated.cust_LastName, updated.cust_Suffix, updated.cust_Address1,
                                       updated.cust_Address2, updated.cust_City, updated.cust_State, updated.cust_Postal,
                                       updated.cust_Country, updated.cust_Email, updated.cust_PhoneDay, updated.cust_PhoneDayType,
                                       updated.cust_PhoneNight, updated.cust_PhoneNightType, updated.cust_Created, updated.cust_Version))
        Assert.Equal(0, adapter.GetData().Count)
    End Sub

    <Fact>
    Public Sub CustomerRoundTripsWithNullStateCode()
        Dim adapter As New CustomerTableAdapter
        Dim table As New Global.RSSRenderingTest.RSSRenderingDBDataSet.CustomerDataTable
        adapter.Fill(table)
        ' Select() with no filter returns every row. Delete only marks the rows, and the Update
        ' below sends the deletes, so the Insert starts on an empty table.
        For Each old As DataRow In table.Select()
            old.Delete()
        Next
        adapter.Update(table)

        ' Nothing as the last argument stores a database null in cu_StateCode, as
        ' Iscu_StateCodeNull checks below.
        Assert.Equal(1, adapter.Insert("Acme", "1 Main St", "Dallas", "Texas", Nothing))
        Assert.Equal(1, adapter.Fill(table))
        Dim row = table(0)
        Assert.Equal({"Acme", "Dallas", "Texas"}, {row.cu_Name, row.cu_City, row.cu_State})
        Assert.True(row.Iscu_StateCodeNull())

        row.cu_Name = "Acme Inc"
        ' Changing cu_Name must not turn the null state code into a value; the read-back below
        ' confirms it stays null.
        Assert.Equal(1, adapter.Update(table))
        row = adapter.GetData()(0)
        Assert.Equal("Acme Inc", row.cu_Name)
        Assert.True(row.Iscu_StateCodeNull())

        ' Nothing stands for the null state code that was read back, and one deleted row is
        ' expected with it.
        Assert.Equal(1, adapter.Delete(row.cu_id, row.cu_Name, row.cu_Address, row.cu_City, row.cu_State, Nothing))
        Assert.Equal(0, adapter.GetData().Count)
    End Sub

    <Fact>
    Public Sub TopQueriesAndQueryCustomersLimitTheRows()
        Customers.Reset(15)
        Dim table As New Global.RSSRenderingTest.StrataFrameSampleDataSet.CustomersDataTable
        ' With 15 rows, FilTop10By stops at 10, while GetTop100DataBy returns all 15 because 15 is
        ' under its cap.
        Assert.Equal(10, New CustomersTableAdapter().FilTop10By(table))
        Assert.Equal(15, New CustomersTableAdapter().GetTop100DataBy().Count)

        Dim bbs As New Global.RSSRenderingTest.CustomerBBS
        ' QueryCustomers limits the rows: 4 loads 4 of the 15, and 20000 loads all 15.
        bbs.QueryCustomers(4)
        Assert.Equal(4, bbs.BusinessObject.Count)
        bbs.QueryCustomers(20000)
        Assert.Equal(15, bbs.BusinessObject.Count)
    End Sub

    <Fact>
    Public Sub StaleUpdateAndDeleteRaiseConcurrencyErrors()
        Customers.Reset(2)
        Dim adapter As New CustomersTableAdapter
        ' stale and current are two separate reads of the same two rows.
        Dim stale = adapter.GetData()
        Dim current = adapter.GetData()
        current(0).cust_City = "Changed"
        current(1).cust_City = "Changed"
        ' Changing both stored rows leaves both stale copies out of date.
        adapter.Update(current)

        stale(0).cust_City = "Mine"
        ' The stale row's original values no longer match the stored row, so its update affects
        ' zero rows. A data adapter reports that as DBConcurrencyException, and a delete of the
        ' other stale row fails the same way.
        Assert.Throws(Of DBConcurrencyException)(Sub() adapter.Update(stale(0)))
        stale(1).Delete()
        Assert.Throws(Of DBConcurrencyException)(Sub() adapter.Update(stale(1)))
    End Sub

End Class
