''' <summary>Form1 as the program starts it: its two report buttons and the paths they rest on.</summary>
<Collection("Program")>
Public Class ProgramTests

    <Fact>
    Public Sub FormStartsWithItsTitles()
        FormRun.OnUiThread(Sub()
                               Using form As New Global.RSSRenderingTest.Form1
                                   form.Show()
                                   Assert.Equal("Report SharpShooter Rendering Test", form.Text)
                                   Assert.Equal("Please Wait", form.WaitWindow1.Title)
                               End Using
                           End Sub)
    End Sub

    ''' <summary>
    ''' Customers.Reset sets the record count that AssertReport later expects, so both report tests
    ''' must pass 3 to match its hard-coded checks.
    ''' </summary>
    <Fact>
    Public Sub ReportBBSShowsCountTimeAndPreview()
        Customers.Reset(3)
        AssertReport(FormRun.Click(Function(f) f.btnReportBBS), "ReportBBS")
    End Sub

    <Fact>
    Public Sub ReportDatasetShowsCountTimeAndPreview()
        Customers.Reset(3)
        AssertReport(FormRun.Click(Function(f) f.btnReportDataset), "ReportDataset")
    End Sub

    Private Shared Sub AssertReport(ByVal seen As List(Of ModalWindow), ByVal reportName As String)
        ' The windows must appear in exactly this order: the record count, then the render time,
        ' then a window titled with the report's own name.
        Assert.Equal({"Records", "Render Time", reportName}, seen.Select(Function(w) w.Title))
        Assert.StartsWith("3 records retrieved.", seen(0).Text)
        ' The pattern allows a dot or a comma as the decimal mark, so both "0.4 Seconds" and "12,3
        ' Seconds" pass, but it requires exactly one digit after the mark.
        Assert.Matches("^\d+[.,]\d Seconds\n", seen(1).Text)
        Assert.True(seen(2).IsPreview)
        Assert.Contains("Customers: 3 records", seen(2).Text)
        ' Checks each seeded company, "Company 1" through "Company 3", by name in the preview
        ' text.
        For i As Integer = 1 To 3
            Assert.Contains("Company " & i, seen(2).Text)
        Next
    End Sub

    <Fact>
    Public Sub EmptyTableGivesNoDataAndNoPreviewAndHidesTheWaitWindow()
        Customers.Reset(0)
        ' Both buttons go through the same empty-table checks, so each report path must stop
        ' before its Render Time and preview windows.
        For Each button As Func(Of Global.RSSRenderingTest.Form1, Button) In {Function(f As Global.RSSRenderingTest.Form1) f.btnReportBBS, Function(f As Global.RSSRenderingTest.Form1) f.btnReportDataset}
            Dim seen As List(Of ModalWindow) = FormRun.Click(button)
            Assert.Equal({"No Data"}, seen.Select(Function(w) w.Title))
            Assert.StartsWith("There is no data to report.", seen(0).Text)
            ' WaitWindowText is Nothing while the No Data window is up, which is how this test
            ' checks that the wait window is hidden.
            Assert.Null(seen(0).WaitWindowText)
        Next
    End Sub

    <Fact>
    Public Sub TemplateWithoutRecordCountGivesRenderingErrorAndNoPreview()
        Customers.Reset(2)
        ' The second argument runs before the click and swaps slot 1's template stream for a copy
        ' without the record count.
        Dim seen As List(Of ModalWindow) = FormRun.Click(Function(f) f.btnReportBBS,
            Sub(f) f.InlineReportSlot1.DocumentStream = Templates.WithoutRecordCount(f.InlineReportSlot1.DocumentStream))
        Assert.Equal({"Records", "Rendering Error"}, seen.Select(Function(w) w.Title))
        ' The inner exception's message comes after a CRLF in the error text.
        Assert.Contains(vbCrLf & " Inner Exception: Object reference not set to an instance of an object", seen(1).Text)
    End Sub

    <Fact>
    Public Sub RenderingErrorWithoutInnerExceptionIsShownAndHandled()
        Dim args As New PerpetuumSoft.Reporting.Components.ErrorEventArgs(New InvalidOperationException("The template is broken."))
        ' The handler is non-public and is found by its name, so renaming it leaves handler as
        ' Nothing and Invoke then fails.
        Dim handler As Reflection.MethodInfo = GetType(Global.RSSRenderingTest.Form1).GetMethod("RenderSite_HandleException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim seen As List(Of ModalWindow) = FormRun.Run(Sub(f) handler.Invoke(f, {f, args}))
        Assert.Equal({"Rendering Error"}, seen.Select(Function(w) w.Title))
        Assert.StartsWith("Exception: The template is broken.", seen(0).Text)
        Assert.DoesNotContain("Inner Exception", seen(0).Text)
        ' The handler must set Handled, or the rendering component is not told that the error was
        ' dealt with.
        Assert.True(args.Handled)
    End Sub

    <Fact>
    Public Sub MissingFieldIsReportedWhileProgressShowsAndPreviewStillOpens()
        Customers.Reset(2)
        Dim seen As List(Of ModalWindow) = FormRun.Click(Function(f) f.btnReportDataset,
            Sub(f) f.InlineReportSlot2.DocumentStream = Templates.WithField(f.InlineReportSlot2.DocumentStream, "cust_Fax"))
        Assert.Equal("Rendering Error", seen(1).Title)
        Assert.Contains("cust_Fax", seen(1).Text)
        ' The wait window still shows "Preparing Report... " and a Step line when the error
        ' appears; \r?\n accepts either line ending.
        Assert.Matches("Preparing Report\.\.\. \r?\nStep: .+\r?\n.+", seen(1).WaitWindowText)
        ' After a missing-field error, the report's preview still opens, and it is the last window
        ' shown.
        Assert.Equal("ReportDataset", seen.Last().Title)
        Assert.Null(seen.Last().WaitWindowText)
    End Sub

End Class
