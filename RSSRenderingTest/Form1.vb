' Times how long the reporting component takes to prepare a customer report from one of two data
' sources, a business object or a typed dataset, and then shows the result in a preview window.
' Each button loads customer rows and stores the row count in a field. It then builds a fresh
' render site wired to this form's progress and error handlers and calls Prepare on the matching
' inline report slot. The render site's progress events update the wait window text and start and
' stop a shared stopwatch, while the slot's parameter event reads the stored count. When either
' slot finishes rendering, one handler hides the wait window, reports the elapsed seconds and
' opens the preview modally.
Imports MicroFour.StrataFrame.UI.Windows.Forms
Imports MicroFour.StrataFrame.Messaging
Imports MicroFour.StrataFrame.Business


Public Class Form1
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    ''' <summary>
    ''' Row count from the most recent data load; it is set before Prepare so the GetReportParameter
    ''' handler can pass it into the report's RecordCount parameter.
    ''' </summary>
    Private _RecordCount As Integer
    ''' <summary>
    ''' Replaced on every report request by CreateRenderSite, which attaches its handlers with
    ''' AddHandler rather than through Handles clauses.
    ''' </summary>
    Private WithEvents _RenderSite As PerpetuumSoft.Reporting.Components.EmptyRenderSite
    ''' <summary>
    ''' Shared by both report paths: restarted in ProgressStart, stopped in ProgressEnd and read by
    ''' ShowRenderTime.
    ''' </summary>
    Private _StopWatch As New System.Diagnostics.Stopwatch


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Report SharpShooter Rendering Test"
        Me.WaitWindow1.Title = "Please Wait"
    End Sub

    Private Sub btnReportBBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportBBS.Click

        'Load and Bind Data
        Me.WaitWindow1.Message = "Gathering data..."
        Me.WaitWindow1.ShowWaitWindow()
        Me.CustomerBBS1.QueryCustomers(20000)


        ' An empty result skips rendering and closes the wait window here, because otherwise only
        ' the RenderCompleted handler hides it.
        If Me.CustomerBBS1.BusinessObject.Count > 0 Then
            'Data retrieval successful, let's start rendering report.
            'Capture the record count.
            _RecordCount = Me.CustomerBBS1.BusinessObject.Count
            DisplayMessage("Records", _RecordCount.ToString & " records retrieved.")

            'First create the render site
            CreateRenderSite(InlineReportSlot1)

            'Display status 
            Me.WaitWindow1.Message = "Preparing Report..."

            'Render report
            Me.InlineReportSlot1.Prepare(Me._RenderSite)
        Else
            'No data exists alert the user
            Me.WaitWindow1.HideWaitWindow()
            DisplayMessage("No Data", "There is no data to report.")
        End If

    End Sub

    Private Sub btnReportDataset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportDataset.Click

        'Load and Bind Data
        Me.WaitWindow1.Message = "Gathering Data..."
        Me.WaitWindow1.ShowWaitWindow()
        ' A new table adapter is created per click; the row count of the Customers table it fills
        ' decides below whether a report is prepared.
        Dim CustomersTA As New StrataFrameSampleDataSetTableAdapters.CustomersTableAdapter
        CustomersTA.FillTOP20000By(Me.StrataFrameSampleDataSet1.Customers)

        ' Same flow as the business object path, but it binds the render site to the second report
        ' slot.
        If Me.StrataFrameSampleDataSet1.Customers.Count > 0 Then
            'Data retrieval successful, let's start rendering report.
            'Capture the record count.
            _RecordCount = StrataFrameSampleDataSet1.Customers.Count
            DisplayMessage("Records", _RecordCount.ToString & " records retrieved.")

            'First create the render site
            CreateRenderSite(InlineReportSlot2)

            'Display status 
            Me.WaitWindow1.Message = "Preparing Report..."

            'Render report
            Me.InlineReportSlot2.Prepare(_RenderSite)
        Else
            'No data exists alert the user
            Me.WaitWindow1.HideWaitWindow()
            DisplayMessage("No Data", "There is no data to report.")
        End If
    End Sub

#Region "RenderSite Events"
    ''' <summary>
    ''' Builds a critical message from the exception text and, when present, the inner exception's
    ''' message on a new line, then sets Handled to mark the error as dealt with here.
    ''' </summary>
    Private Sub RenderSite_HandleException(ByVal sender As Object, ByVal e As PerpetuumSoft.Reporting.Components.ErrorEventArgs)

        Dim _MessageItem As New MessageItem
        With _MessageItem
            .Title = "Rendering Error"
            .MessageSound = MessagingSounds.Critical
            .MessageIcon = MessagingIcon.Critical
            .MessageFunctionality = MessageFunction.OK
            .Text = "Exception: " & e.Exception.Message
            If e.Exception.InnerException IsNot Nothing Then .Text &= vbCrLf & " Inner Exception: " & e.Exception.InnerException.Message
        End With
        MessageForm.ShowMessage(_MessageItem)

        e.Handled = True

    End Sub

    ''' <summary>
    ''' Resetting before starting keeps each report's time free of earlier runs.
    ''' </summary>
    Private Sub RenderSite_ProgressStart(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.WaitWindow1.Message = "Started Preparing Report."
        _StopWatch.Reset()
        _StopWatch.Start()
    End Sub

    Private Sub RenderSite_ProgressEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.WaitWindow1.Message = "Finished Preparing Report"
        _StopWatch.Stop()
    End Sub

    ''' <summary>
    ''' For example, state "Data" and substate "Page 3" produce three lines: "Preparing Report...",
    ''' "Step: Data" and "Page 3".
    ''' </summary>
    Private Sub RenderSite_ShowProgress(ByVal state As String, ByVal substate As String)
        Me.WaitWindow1.Message = String.Format("{0} " & vbCrLf & "Step: {1}" & vbCrLf & "{2}", "Preparing Report...", state, substate)
    End Sub

    ''' <summary>
    ''' Unlike HandleException, this shows only the top-level exception message and leaves Handled
    ''' untouched.
    ''' </summary>
    Private Sub RenderSite_ShowError(ByVal sender As Object, ByVal args As PerpetuumSoft.Reporting.Components.ErrorEventArgs)
        Dim _MessageItem As New MessageItem
        With _MessageItem
            .Title = "Rendering Error"
            .MessageSound = MessagingSounds.Critical
            .MessageIcon = MessagingIcon.Critical
            .MessageFunctionality = MessageFunction.OK
            .Text = args.Exception.Message
        End With
        MessageForm.ShowMessage(_MessageItem)
    End Sub

#End Region

#Region "Inline Report Events"
    ''' <summary>
    ''' Handles both slots; sender is the slot that finished, cast to IReportSource so the preview
    ''' shows that slot's document.
    ''' </summary>
    Private Sub InlineReportSlot1_RenderCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles InlineReportSlot1.RenderCompleted, InlineReportSlot2.RenderCompleted
        'Rendering is complete, hide the wait window.
        Me.WaitWindow1.HideWaitWindow()

        'Show the time that it took to render.
        ShowRenderTime()

        'Show the rendered document.
        Dim viewForm As PerpetuumSoft.Reporting.View.PreviewForm
        viewForm = New PerpetuumSoft.Reporting.View.PreviewForm(CType(sender, PerpetuumSoft.Reporting.Components.IReportSource))
        viewForm.WindowState = FormWindowState.Maximized
        ' ShowDialog blocks until the preview is closed, and the form is disposed afterwards.
        viewForm.ShowDialog(Me)
        If viewForm IsNot Nothing Then viewForm.Dispose()
    End Sub

    Private Sub InlineReportSlot_GetReportParameter(ByVal sender As Object, ByVal e As PerpetuumSoft.Reporting.Components.GetReportParameterEventArgs) Handles InlineReportSlot1.GetReportParameter, InlineReportSlot2.GetReportParameter
        'Initialize the report parameters with the record count.
        With e
            ' The report must declare a parameter named RecordCount; the value is the count
            ' captured by whichever button handler ran last.
            .Parameters("RecordCount").Value = _RecordCount
        End With
    End Sub
#End Region

#Region "Display Information"
    Private Sub DisplayMessage(ByVal Title As String, ByVal Text As String)
        Dim _MessageItem As New MessageItem
        With _MessageItem
            .Title = Title
            .MessageIcon = MessagingIcon.Information
            .MessageSound = MessagingSounds.OK
            .Text = Text
            .MessageFunctionality = MessageFunction.OK
        End With
        MessageForm.ShowMessage(_MessageItem)
    End Sub

    ''' <summary>
    ''' A new site is created per request and bound to the given slot; the five handlers route its
    ''' progress and error callbacks to the wait window, stopwatch and message boxes.
    ''' </summary>
    Private Sub CreateRenderSite(ByVal ReportSlot As PerpetuumSoft.Reporting.Components.InlineReportSlot)
        'Create a new render site
        _RenderSite = New PerpetuumSoft.Reporting.Components.EmptyRenderSite(ReportSlot)
        AddHandler _RenderSite.HandleException, AddressOf RenderSite_HandleException
        AddHandler _RenderSite.ProgressStart, AddressOf RenderSite_ProgressStart
        AddHandler _RenderSite.ProgressEnd, AddressOf RenderSite_ProgressEnd
        AddHandler _RenderSite.ShowProgress, AddressOf RenderSite_ShowProgress
        AddHandler _RenderSite.ShowError, AddressOf RenderSite_ShowError
    End Sub

    Private Sub ShowRenderTime()
        Dim _MessageItem As New MessageItem
        With _MessageItem
            .Title = "Render Time"
            .MessageSound = MessagingSounds.OK
            .MessageIcon = MessagingIcon.Clock
            .MessageFunctionality = MessageFunction.OK
            ' VB's "/" divides as floating point, so 4260 ms becomes 4.26 and formats as "4.3
            ' Seconds".
            .Text = String.Format("{0:f1}", _StopWatch.ElapsedMilliseconds / 1000) & " Seconds"
        End With
        MessageForm.ShowMessage(_MessageItem)
    End Sub
#End Region


End Class
