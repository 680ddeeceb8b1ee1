' Stand-in for the reporting engine's report slots: a plain replacement so the program runs, not a
' real reporting engine. A slot reads its template (see ReportTemplate.vb), fills it from a data
' source of its report manager and keeps the result as pages of plain text.
Namespace PerpetuumSoft.Reporting.Components

    ''' <summary>A prepared report, as the preview reads it.</summary>
    Public Interface IReportSource
        ReadOnly Property ReportName As String
        ''' <summary>The text of each prepared page, lines separated by CR LF.</summary>
        ReadOnly Property Pages As IList(Of String)
    End Interface

    ''' <summary>The base of the report slots; tied to a manager by adding it to the manager's Reports.</summary>
    Public Class ReportSlot
        Inherits Component

        Private _ReportManager As ReportManager

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The manager whose Reports hold this slot, or Nothing.</summary>
        Public Property ReportManager As ReportManager
            Get
                Return _ReportManager
            End Get
            Friend Set(ByVal value As ReportManager)
                _ReportManager = value
            End Set
        End Property

    End Class

    ''' <summary>A slot whose template is held as text in <see cref="DocumentStream"/>.</summary>
    Public Class InlineReportSlot
        Inherits ReportSlot
        Implements IReportSource

        ''' <summary>Lines on each page, the first page's two heading lines included.</summary>
        Private Const LinesPerPage As Integer = 50
        ''' <summary>The first line of every prepared document: no licence key is ever accepted.</summary>
        Private Const UnregisteredLine As String = "Unregistered copy: prepared by the reporting stand-in."

        ''' <summary>Raised, with the slot as sender, when Prepare has finished without error.</summary>
        Public Event RenderCompleted(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>Raised while preparing, to fill the values of the parameters the template declares.</summary>
        Public Event GetReportParameter(ByVal sender As Object, ByVal e As GetReportParameterEventArgs)

        Private _Pages As New List(Of String)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>The template, in the stand-in's own format (see ReportTemplate.vb).</summary>
        Public Property DocumentStream As String

        Public Property ReportName As String Implements IReportSource.ReportName

        ''' <summary>The pages of the last successful Prepare; empty before it or after a failed one.</summary>
        Public ReadOnly Property Pages As IList(Of String) Implements IReportSource.Pages
            Get
                Return _Pages.AsReadOnly()
            End Get
        End Property

        ''' <summary>
        ''' Prepares the report. Raises on the site ProgressStart, ShowProgress for each page and
        ''' ProgressEnd, then RenderCompleted on the slot. An exception while preparing is wrapped
        ''' and handed to the site's HandleException; unless a handler sets Handled it is thrown on
        ''' after ProgressEnd. Either way RenderCompleted is not raised.
        ''' </summary>
        Public Sub Prepare(ByVal site As EmptyRenderSite)
            _Pages = New List(Of String)
            site.OnProgressStart()

            Dim prepared As List(Of String) = Nothing
            Dim failure As ErrorEventArgs = Nothing
            Try
                Try
                    prepared = Render(site)
                Catch ex As Exception
                    failure = New ErrorEventArgs(New Exception(String.Format("Report '{0}' could not be prepared.", ReportName), ex))
                    site.OnHandleException(failure)
                End Try
            Finally
                site.OnProgressEnd()
            End Try

            If failure IsNot Nothing Then
                If Not failure.Handled Then Throw failure.Exception
                Return
            End If
            _Pages = prepared
            RaiseEvent RenderCompleted(Me, EventArgs.Empty)
        End Sub

        Private Function Render(ByVal site As EmptyRenderSite) As List(Of String)
            Dim template As ReportTemplate = ReportTemplate.Parse(DocumentStream)
            Dim rows As List(Of Object) = ReadRows(template.DataSource)

            Dim parameters As New ReportParameterCollection(template.ParameterNames)
            RaiseEvent GetReportParameter(Me, New GetReportParameterEventArgs(parameters))
            Dim title As String = ReportTemplate.Placeholder.Replace(template.Title,
                Function(m) If(parameters(m.Groups(1).Value) Is Nothing, m.Value, TextOf(parameters(m.Groups(1).Value).Value)))

            Dim missing As New HashSet(Of String)
            Dim pages As New List(Of String)
            Dim lines As New List(Of String) From {UnregisteredLine, title}
            site.OnShowProgress("Page 1", String.Format("Row {0} of {1}", Math.Min(1, rows.Count), rows.Count))
            For i As Integer = 0 To rows.Count - 1
                If lines.Count >= LinesPerPage Then
                    pages.Add(String.Join(ControlChars.CrLf, lines))
                    lines.Clear()
                    site.OnShowProgress("Page " & (pages.Count + 1).ToString(), String.Format("Row {0} of {1}", i + 1, rows.Count))
                End If
                Dim item As Object = rows(i)
                lines.Add(ReportTemplate.Placeholder.Replace(template.Row,
                    Function(m) FieldText(item, m.Groups(1).Value, template.DataSource, missing, site)))
            Next
            pages.Add(String.Join(ControlChars.CrLf, lines))
            Return pages
        End Function

        ''' <summary>The text of one field of a row; empty, with one ShowError per field, when the rows lack it.</summary>
        Private Shared Function FieldText(ByVal item As Object, ByVal field As String, ByVal dataSource As String,
                                          ByVal missing As HashSet(Of String), ByVal site As EmptyRenderSite) As String
            Dim descriptor As PropertyDescriptor = Nothing
            If item IsNot Nothing Then descriptor = TypeDescriptor.GetProperties(item).Find(field, True)
            If descriptor Is Nothing Then
                If missing.Add(field) Then
                    site.OnShowError(New ErrorEventArgs(New InvalidOperationException(
                        String.Format("Field '{0}' not found in data source '{1}'.", field, dataSource))))
                End If
                Return ""
            End If
            Return TextOf(descriptor.GetValue(item))
        End Function

        Private Shared Function TextOf(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return value.ToString()
        End Function

        ''' <summary>
        ''' The rows of a data source of the manager: "Name" or "Name.Table" (a table of a DataSet).
        ''' A DataTable gives its DefaultView, an IListSource its list, any other IEnumerable itself.
        ''' </summary>
        Private Function ReadRows(ByVal path As String) As List(Of Object)
            Dim name As String = path
            Dim table As String = Nothing
            Dim dot As Integer = path.IndexOf("."c)
            If dot >= 0 Then
                name = path.Substring(0, dot)
                table = path.Substring(dot + 1)
            End If

            Dim source As Object = Nothing
            If Not ReportManager.DataSources.TryGetObject(name, source) Then
                Throw New InvalidOperationException(String.Format("Data source '{0}' is not registered in the ReportManager's DataSources.", name))
            End If

            Dim list As IEnumerable
            If table IsNot Nothing Then
                list = DirectCast(source, DataSet).Tables(table).DefaultView
            ElseIf TypeOf source Is DataTable Then
                list = DirectCast(source, DataTable).DefaultView
            ElseIf TypeOf source Is IListSource Then
                list = DirectCast(source, IListSource).GetList()
            Else
                list = DirectCast(source, IEnumerable)
            End If

            Dim rows As New List(Of Object)
            For Each item As Object In list
                rows.Add(item)
            Next
            Return rows
        End Function

    End Class

    ''' <summary>The parameters a template declares, for the GetReportParameter event to fill.</summary>
    Public Class GetReportParameterEventArgs
        Inherits EventArgs

        Private ReadOnly _Parameters As ReportParameterCollection

        Public Sub New(ByVal parameters As ReportParameterCollection)
            _Parameters = parameters
        End Sub

        Public ReadOnly Property Parameters As ReportParameterCollection
            Get
                Return _Parameters
            End Get
        End Property

    End Class

    ''' <summary>Report parameters by name; a name the template does not declare gives Nothing.</summary>
    Public Class ReportParameterCollection

        Private ReadOnly _Parameters As New Dictionary(Of String, ReportParameter)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal names As IEnumerable(Of String))
            For Each name As String In names
                If Not _Parameters.ContainsKey(name) Then _Parameters.Add(name, New ReportParameter(name))
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As ReportParameter
            Get
                Dim parameter As ReportParameter = Nothing
                _Parameters.TryGetValue(name, parameter)
                Return parameter
            End Get
        End Property

    End Class

    Public Class ReportParameter

        Private ReadOnly _Name As String

        Public Sub New(ByVal name As String)
            _Name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _Name
            End Get
        End Property

        ''' <summary>The value shown where the template has [Name]; Nothing shows as empty.</summary>
        Public Property Value As Object

    End Class

End Namespace
