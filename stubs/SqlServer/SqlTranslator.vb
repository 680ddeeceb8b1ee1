' Stand-in for SQL Server (not the real server): translates the small subset of T-SQL
' that this project sends into SQLite SQL. Only what the project's SQL needs.

Public Enum TokKind
    Space
    Word      ' identifier or keyword (Quoted = True when it was [bracketed] or "quoted")
    Str       ' string literal, text kept with its quotes
    Param     ' @name
    Number
    Punct
End Enum

Public Class SqlTok
    Public Kind As TokKind
    Public Text As String
    Public Quoted As Boolean

    Public Sub New(kind As TokKind, text As String, Optional quoted As Boolean = False)
        Me.Kind = kind
        Me.Text = text
        Me.Quoted = quoted
    End Sub

    Public Function IsWord(w As String) As Boolean
        Return Kind = TokKind.Word AndAlso Not Quoted AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function IsPunct(p As String) As Boolean
        Return Kind = TokKind.Punct AndAlso Text = p
    End Function

    Public Function Render() As String
        If Kind = TokKind.Word AndAlso Quoted Then Return """" & Text.Replace("""", """""") & """"
        Return Text
    End Function
End Class

''' <summary>One translated statement ready for SQLite.</summary>
Public Class TranslatedStatement
    Public Sql As String
    Public FirstWord As String
    Public Original As String
End Class

Public Module SqlTranslator

    Public Function Tokenize(sql As String) As List(Of SqlTok)
        Dim toks As New List(Of SqlTok)()
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then
                Dim j = i
                While j < n AndAlso Char.IsWhiteSpace(sql(j))
                    j += 1
                End While
                toks.Add(New SqlTok(TokKind.Space, sql.Substring(i, j - i)))
                i = j
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                Dim j = sql.IndexOf(ChrW(10), i)
                If j < 0 Then j = n
                toks.Add(New SqlTok(TokKind.Space, " "))
                i = j
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                j = If(j < 0, n, j + 2)
                toks.Add(New SqlTok(TokKind.Space, " "))
                i = j
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                ' The N prefix is dropped and the literal kept in its quotes, so N'x' and 'x'
                ' reach SQLite alike, whereas T-SQL types them as nvarchar and varchar.
                Dim start = If(c = "'"c, i, i + 1)
                Dim j = start + 1
                While j < n
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then
                            j += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    j += 1
                End While
                j = Math.Min(j + 1, n)
                toks.Add(New SqlTok(TokKind.Str, sql.Substring(start, j - start)))
                i = j
            ElseIf c = "["c Then
                Dim sb As New StringBuilder()
                Dim j = i + 1
                While j < n
                    If sql(j) = "]"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "]"c Then
                            sb.Append("]"c)
                            j += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    sb.Append(sql(j))
                    j += 1
                End While
                toks.Add(New SqlTok(TokKind.Word, sb.ToString(), True))
                i = Math.Min(j + 1, n)
            ElseIf c = """"c Then
                ' A doubled "" inside a double-quoted name ends the name here, while T-SQL reads
                ' it as one quote character.
                Dim j = sql.IndexOf(""""c, i + 1)
                If j < 0 Then j = n
                toks.Add(New SqlTok(TokKind.Word, sql.Substring(i + 1, j - i - 1), True))
                i = Math.Min(j + 1, n)
            ElseIf c = "@"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c)
                    j += 1
                End While
                toks.Add(New SqlTok(TokKind.Param, sql.Substring(i, j - i)))
                i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c OrElse sql(j) = "e"c OrElse sql(j) = "E"c)
                    j += 1
                End While
                toks.Add(New SqlTok(TokKind.Number, sql.Substring(i, j - i)))
                i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c)
                    j += 1
                End While
                toks.Add(New SqlTok(TokKind.Word, sql.Substring(i, j - i)))
                i = j
            Else
                ' two-character operators
                If i + 1 < n Then
                    Dim two = sql.Substring(i, 2)
                    If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" Then
                        toks.Add(New SqlTok(TokKind.Punct, two))
                        i += 2
                        Continue While
                    End If
                End If
                toks.Add(New SqlTok(TokKind.Punct, c.ToString()))
                i += 1
            End If
        End While
        Return toks
    End Function

    ''' <summary>Splits tokens into statements at top-level ';'.</summary>
    Public Function SplitStatements(toks As List(Of SqlTok)) As List(Of List(Of SqlTok))
        Dim result As New List(Of List(Of SqlTok))()
        Dim cur As New List(Of SqlTok)()
        Dim depth As Integer = 0
        For Each t In toks
            If t.IsPunct("(") Then depth += 1
            If t.IsPunct(")") Then depth -= 1
            If t.IsPunct(";") Then
                result.Add(cur)
                cur = New List(Of SqlTok)()
                depth = 0
                Continue For
            End If
            ' Statements not separated by ';' are split only around SET statements, while T-SQL
            ' splits any two statements written this way, so other statements written back to back
            ' stay one statement here.
            If depth = 0 AndAlso t.Kind = TokKind.Word AndAlso Not t.Quoted Then
                ' statements not separated by ';' (e.g. "SELECT ... SET NO_BROWSETABLE OFF")
                Dim first = cur.FirstOrDefault(Function(x) x.Kind <> TokKind.Space)
                If first IsNot Nothing Then
                    Dim firstWord = first.Text.ToUpperInvariant()
                    Dim startsNew = (t.IsWord("SET") AndAlso firstWord <> "UPDATE") OrElse
                                    (firstWord = "SET" AndAlso (t.IsWord("SELECT") OrElse t.IsWord("INSERT") OrElse t.IsWord("UPDATE") OrElse t.IsWord("DELETE")))
                    If startsNew Then
                        result.Add(cur)
                        cur = New List(Of SqlTok)()
                    End If
                End If
            End If
            cur.Add(t)
        Next
        result.Add(cur)
        result.RemoveAll(Function(s) s.All(Function(t) t.Kind = TokKind.Space))
        Return result
    End Function

    Private Function NextNonSpace(toks As List(Of SqlTok), start As Integer) As Integer
        Dim i = start
        While i < toks.Count AndAlso toks(i).Kind = TokKind.Space
            i += 1
        End While
        Return i
    End Function

    ''' <summary>Common T-SQL to SQLite rewrites on one statement.</summary>
    Public Function TranslateStatement(stmt As List(Of SqlTok)) As TranslatedStatement
        Dim toks As New List(Of SqlTok)(stmt)
        Dim i As Integer = 0
        Dim limit As String = Nothing
        Dim firstWordIdx = NextNonSpace(toks, 0)
        Dim firstWord As String = If(firstWordIdx < toks.Count, toks(firstWordIdx).Text.ToUpperInvariant(), "")
        Dim depth As Integer = 0
        While i < toks.Count
            Dim t = toks(i)
            If t.IsPunct("(") Then depth += 1
            If t.IsPunct(")") Then depth -= 1
            ' schema prefix dbo. / [dbo].
            If t.Kind = TokKind.Word AndAlso String.Equals(t.Text, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < toks.Count AndAlso toks(i + 1).IsPunct(".") Then
                toks.RemoveRange(i, 2)
                Continue While
            End If
            If t.IsWord("SCOPE_IDENTITY") Then
                toks(i) = New SqlTok(TokKind.Word, "last_insert_rowid")
            ElseIf t.IsWord("SELECT") AndAlso limit Is Nothing AndAlso depth = 0 Then
                ' SELECT [DISTINCT] TOP n / TOP (expr)
                Dim j = NextNonSpace(toks, i + 1)
                If j < toks.Count AndAlso (toks(j).IsWord("DISTINCT") OrElse toks(j).IsWord("ALL")) Then j = NextNonSpace(toks, j + 1)
                If j < toks.Count AndAlso toks(j).IsWord("TOP") Then
                    Dim k = NextNonSpace(toks, j + 1)
                    If k < toks.Count AndAlso (toks(k).Kind = TokKind.Number OrElse toks(k).Kind = TokKind.Param) Then
                        limit = toks(k).Text
                        toks.RemoveRange(j, k - j + 1)
                    ElseIf k < toks.Count AndAlso toks(k).IsPunct("(") Then
                        Dim d = 0
                        Dim m = k
                        Dim sb As New StringBuilder()
                        While m < toks.Count
                            If toks(m).IsPunct("(") Then d += 1
                            If toks(m).IsPunct(")") Then d -= 1
                            sb.Append(toks(m).Render())
                            If d = 0 Then Exit While
                            m += 1
                        End While
                        limit = sb.ToString()
                        toks.RemoveRange(j, Math.Min(m, toks.Count - 1) - j + 1)
                    End If
                End If
            End If
            i += 1
        End While
        Dim outSb As New StringBuilder()
        For Each t In toks
            outSb.Append(t.Render())
        Next
        Dim sql = outSb.ToString().Trim()
        If limit IsNot Nothing Then sql &= " LIMIT " & limit
        Dim orig As New StringBuilder()
        For Each t In stmt
            orig.Append(t.Text)
        Next
        Return New TranslatedStatement With {.Sql = sql, .FirstWord = firstWord, .Original = orig.ToString().Trim()}
    End Function

    ''' <summary>Translates a query batch into SQLite statements.</summary>
    Public Function TranslateBatch(sql As String) As List(Of TranslatedStatement)
        Dim result As New List(Of TranslatedStatement)()
        For Each stmt In SplitStatements(Tokenize(sql))
            result.Add(TranslateStatement(stmt))
        Next
        Return result
    End Function

    Private ReadOnly GoLine As New Regex("^\s*GO\s*$", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
    Private ReadOnly IdentityRx As New Regex("\bIDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?", RegexOptions.IgnoreCase)

    ''' <summary>Translates a T-SQL schema script (CREATE TABLE etc.) into SQLite statements.</summary>
    Public Function TranslateSchemaScript(script As String) As List(Of String)
        Dim result As New List(Of String)()
        For Each chunk In GoLine.Split(script)
            For Each stmt In SplitStatements(Tokenize(chunk))
                Dim tr = TranslateStatement(stmt)
                Select Case tr.FirstWord
                    ' SET, USE and PRINT statements are dropped from schema scripts instead of
                    ' being run.
                    Case "SET", "USE", "PRINT", "GO", ""
                        Continue For
                End Select
                If tr.FirstWord = "CREATE" AndAlso Regex.IsMatch(tr.Sql, "^CREATE\s+TABLE\b", RegexOptions.IgnoreCase) Then
                    result.Add(TranslateCreateTable(tr.Sql))
                Else
                    result.Add(tr.Sql)
                End If
            Next
        Next
        Return result
    End Function

    ''' <summary>Rewrites IDENTITY columns to INTEGER PRIMARY KEY AUTOINCREMENT and drops SQL Server only clauses.</summary>
    Private Function TranslateCreateTable(sql As String) As String
        Dim open = sql.IndexOf("("c)
        Dim close = sql.LastIndexOf(")"c)
        If open < 0 OrElse close < open Then Return sql
        Dim head = sql.Substring(0, open)
        Dim inner = sql.Substring(open + 1, close - open - 1)
        ' split column definitions at top-level commas
        Dim parts As New List(Of String)()
        Dim depth = 0
        Dim start = 0
        Dim inStr = False
        For k = 0 To inner.Length - 1
            Dim c = inner(k)
            If c = "'"c Then inStr = Not inStr
            If inStr Then Continue For
            If c = "("c Then depth += 1
            If c = ")"c Then depth -= 1
            If c = ","c AndAlso depth = 0 Then
                parts.Add(inner.Substring(start, k - start))
                start = k + 1
            End If
        Next
        parts.Add(inner.Substring(start))
        Dim identityCol As String = Nothing
        Dim outParts As New List(Of String)()
        For Each p In parts
            Dim def = p.Trim()
            def = Regex.Replace(def, "\b(NON)?CLUSTERED\b", "", RegexOptions.IgnoreCase)
            ' The IDENTITY seed and increment are discarded and the column becomes INTEGER PRIMARY
            ' KEY AUTOINCREMENT, so numbering starts at 1 and steps by 1 whatever the script asked
            ' for.
            If IdentityRx.IsMatch(def) Then
                def = IdentityRx.Replace(def, "")
                Dim m = Regex.Match(def, "^(""[^""]+""|\S+)\s+\S+(\s*\([^)]*\))?", RegexOptions.IgnoreCase)
                identityCol = m.Groups(1).Value.Trim(""""c)
                Dim rest = def.Substring(m.Length)
                rest = Regex.Replace(rest, "\bPRIMARY\s+KEY\b", "", RegexOptions.IgnoreCase)
                def = m.Groups(1).Value & " INTEGER" & rest.TrimEnd() & " PRIMARY KEY AUTOINCREMENT"
                def = Regex.Replace(def, "\s+", " ")
            End If
            outParts.Add(def)
        Next
        If identityCol IsNot Nothing Then
            ' drop a separate PRIMARY KEY constraint on the identity column
            outParts.RemoveAll(Function(d) Regex.IsMatch(d, "^(CONSTRAINT\s+\S+\s+)?PRIMARY\s+KEY\s*\(\s*""?" & Regex.Escape(identityCol) & """?\s*(ASC|DESC)?\s*\)\s*$", RegexOptions.IgnoreCase))
        End If
        Dim tail = sql.Substring(close + 1)
        tail = Regex.Replace(tail, "\bON\s+(""PRIMARY""|PRIMARY)\b", "", RegexOptions.IgnoreCase)
        tail = Regex.Replace(tail, "\bTEXTIMAGE_ON\s+(""PRIMARY""|PRIMARY)\b", "", RegexOptions.IgnoreCase)
        Return head & "(" & Environment.NewLine & "    " & String.Join("," & Environment.NewLine & "    ", outParts) & Environment.NewLine & ")" & tail.TrimEnd()
    End Function
End Module
