''' <summary>A modal window that Form1 opened, as the test read it before closing it.</summary>
Public Class ModalWindow
    Public Property Title As String
    Public Property Text As String
    Public Property IsPreview As Boolean
    ''' <summary>The text of the wait window while this one was open, or Nothing when it was hidden.</summary>
    Public Property WaitWindowText As String
End Class

''' <summary>
''' Runs Form1 on a UI thread of its own, clicks one of its buttons (or calls one of its handlers),
''' and reads and closes each modal window (message boxes, preview) from a timer on that thread.
''' </summary>
Public Module FormRun

    Public Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception("On the UI thread: " & failure.ToString(), failure)
    End Sub

    Public Function Click(ByVal button As Func(Of Global.RSSRenderingTest.Form1, Button), Optional ByVal prepare As Action(Of Global.RSSRenderingTest.Form1) = Nothing) As List(Of ModalWindow)
        Return Run(Sub(form) button(form).PerformClick(), prepare)
    End Function

    ''' <summary>Shows Form1, runs act on it, and returns the modal windows that opened meanwhile.</summary>
    Public Function Run(ByVal act As Action(Of Global.RSSRenderingTest.Form1), Optional ByVal prepare As Action(Of Global.RSSRenderingTest.Form1) = Nothing) As List(Of ModalWindow)
        Dim seen As New List(Of ModalWindow)
        OnUiThread(Sub()
                       Using form As New Global.RSSRenderingTest.Form1, timer As New Timer With {.Interval = 50}
                           If prepare IsNot Nothing Then prepare(form)
                           form.Show()
                           AddHandler timer.Tick, Sub() CloseModals(form, seen)
                           timer.Start()
                           act(form)
                       End Using
                   End Sub)
        Return seen
    End Function

    Private Sub CloseModals(ByVal main As Form, ByVal seen As List(Of ModalWindow))
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        Dim waitWindow As Form = open.FirstOrDefault(Function(f) f.Owner Is main AndAlso Not f.Modal)
        For Each modal As Form In open.Where(Function(f) f.Modal)
            seen.Add(New ModalWindow With {.Title = modal.Text, .Text = AllText(modal),
                                           .IsPreview = TypeOf modal Is PerpetuumSoft.Reporting.View.PreviewForm,
                                           .WaitWindowText = If(waitWindow Is Nothing, Nothing, AllText(waitWindow))})
            modal.Close()
        Next
    End Sub

    Private Function AllText(ByVal parent As Control) As String
        Return String.Join(vbLf, parent.Controls.Cast(Of Control)().Select(Function(c) c.Text & AllText(c)).Where(Function(t) t <> ""))
    End Function

End Module

''' <summary>Variants of the report templates that Form1.resx holds.</summary>
Public Module Templates

    Public Function WithoutRecordCount(ByVal template As String) As String
        Return template.Replace("<Parameter Name=""RecordCount""/>", "")
    End Function

    Public Function WithField(ByVal template As String, ByVal field As String) As String
        Return template.Replace("</Row>", " [" & field & "]</Row>")
    End Function

End Module
