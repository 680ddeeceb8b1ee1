' Stand-in for the reporting engine's preview window: a plain replacement so the program runs, not
' a real reporting engine. It shows the text of the prepared pages in a read-only text box.
Namespace PerpetuumSoft.Reporting.View

    ''' <summary>Shows a prepared report's pages, one after another, titled with the report's name.</summary>
    Public Class PreviewForm
        Inherits Form

        Private ReadOnly _PageFont As New Font(FontFamily.GenericMonospace, 9.0!)

        Public Sub New(ByVal source As PerpetuumSoft.Reporting.Components.IReportSource)
            Text = source.ReportName
            ClientSize = New Size(800, 600)

            Dim document As New System.Text.StringBuilder
            If source.Pages IsNot Nothing Then
                For i As Integer = 0 To source.Pages.Count - 1
                    If i > 0 Then
                        document.Append(ControlChars.CrLf).Append("--- Page ").Append(i + 1).Append(" ---").Append(ControlChars.CrLf)
                    End If
                    document.Append(source.Pages(i))
                Next
            End If

            Dim pagesBox As New TextBox With {
                .Multiline = True,
                .ReadOnly = True,
                .WordWrap = False,
                .ScrollBars = ScrollBars.Both,
                .Dock = DockStyle.Fill,
                .Font = _PageFont,
                .Text = document.ToString()}
            Controls.Add(pagesBox)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            MyBase.Dispose(disposing)
            If disposing Then _PageFont.Dispose()
        End Sub

    End Class

End Namespace
