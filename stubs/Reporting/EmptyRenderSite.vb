' Stand-in for the reporting engine's render site: a plain replacement so the program runs, not a
' real reporting engine. It has no window of its own; it only passes on what a slot reports while
' it prepares.
Namespace PerpetuumSoft.Reporting.Components

    ''' <summary>
    ''' Handed to <see cref="InlineReportSlot.Prepare"/>; raises the progress and error events of
    ''' that preparation. The sender of each event is the site.
    ''' </summary>
    Public Class EmptyRenderSite

        Public Delegate Sub ShowProgressEventHandler(ByVal state As String, ByVal substate As String)

        ''' <summary>Preparing failed. Set Handled to keep Prepare from throwing the exception on.</summary>
        Public Event HandleException(ByVal sender As Object, ByVal e As ErrorEventArgs)
        Public Event ProgressStart(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ProgressEnd(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>Where preparing is, e.g. "Page 3" and "Row 101 of 2000".</summary>
        Public Event ShowProgress As ShowProgressEventHandler
        ''' <summary>A problem that does not stop preparing, e.g. a field the rows lack.</summary>
        Public Event ShowError(ByVal sender As Object, ByVal e As ErrorEventArgs)

        ''' <param name="slot">The slot this site is made for.</param>
        Public Sub New(ByVal slot As ReportSlot)
        End Sub

        Friend Sub OnHandleException(ByVal e As ErrorEventArgs)
            RaiseEvent HandleException(Me, e)
        End Sub

        Friend Sub OnProgressStart()
            RaiseEvent ProgressStart(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnProgressEnd()
            RaiseEvent ProgressEnd(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnShowProgress(ByVal state As String, ByVal substate As String)
            RaiseEvent ShowProgress(state, substate)
        End Sub

        Friend Sub OnShowError(ByVal e As ErrorEventArgs)
            RaiseEvent ShowError(Me, e)
        End Sub

    End Class

    ''' <summary>An exception met while preparing, and whether a handler has dealt with it.</summary>
    Public Class ErrorEventArgs
        Inherits EventArgs

        Private ReadOnly _Exception As Exception

        Public Sub New(ByVal exception As Exception)
            _Exception = exception
        End Sub

        Public ReadOnly Property Exception As Exception
            Get
                Return _Exception
            End Get
        End Property

        Public Property Handled As Boolean

    End Class

End Namespace
