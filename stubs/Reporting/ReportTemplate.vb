' Stand-in for the reporting engine's template reading: a plain replacement so the program runs,
' not a real reporting engine. The stand-in's own smallest template format:
'
'   <Report>
'     <Parameter Name="RecordCount"/>                      (any number; names only)
'     <Title>Customers: [RecordCount] records</Title>      (optional; [name] shows a parameter)
'     <DataBand DataSource="CustomerDS.Customers">         (exactly one; "Name" or "Name.Table")
'       <Row>[cust_Company]: [cust_City]</Row>             ([field] shows a field of each row)
'     </DataBand>
'   </Report>
Namespace PerpetuumSoft.Reporting.Components

    ''' <summary>A template read from a slot's DocumentStream.</summary>
    Friend Class ReportTemplate

        ''' <summary>Matches a [name] placeholder; group 1 is the name.</summary>
        Friend Shared ReadOnly Placeholder As New System.Text.RegularExpressions.Regex("\[([^\[\]]+)\]")

        Public ReadOnly ParameterNames As New List(Of String)
        Public Title As String = ""
        Public DataSource As String
        Public Row As String

        ''' <summary>Reads a template; throws when the text is not one.</summary>
        Public Shared Function Parse(ByVal text As String) As ReportTemplate
            If String.IsNullOrEmpty(text) Then Throw New FormatException("The report has no template.")
            Dim root As XElement = XDocument.Parse(text).Root
            If root.Name.LocalName <> "Report" Then
                Throw New FormatException("The template's root element must be <Report>.")
            End If

            Dim template As New ReportTemplate
            For Each parameter As XElement In root.Elements("Parameter")
                Dim name As String = CStr(parameter.Attribute("Name"))
                If String.IsNullOrEmpty(name) Then Throw New FormatException("A <Parameter> has no Name.")
                template.ParameterNames.Add(name)
            Next

            Dim title As XElement = root.Element("Title")
            If title IsNot Nothing Then template.Title = title.Value

            Dim bands As New List(Of XElement)(root.Elements("DataBand"))
            If bands.Count <> 1 Then Throw New FormatException("The template must have exactly one <DataBand>.")
            template.DataSource = CStr(bands(0).Attribute("DataSource"))
            If String.IsNullOrEmpty(template.DataSource) Then
                Throw New FormatException("The <DataBand> has no DataSource.")
            End If
            Dim row As XElement = bands(0).Element("Row")
            If row Is Nothing Then Throw New FormatException("The <DataBand> has no <Row>.")
            template.Row = row.Value

            Return template
        End Function

    End Class

End Namespace
