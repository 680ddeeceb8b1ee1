' Stand-in for SQL Server (not the real server): runs translated statements on SQLite
' and describes their results with SQL Server column types taken from the schema.

''' <summary>Declared column of a table, read back from SQLite's schema.</summary>
Public Class ColumnInfo
    Public Name As String
    ''' <summary>
    ''' Empty when SQLite holds no declared type for the column.
    ''' </summary>
    Public DeclType As String
    Public NotNull As Boolean
    ''' <summary>
    ''' True only for the first primary-key column declared exactly INTEGER in a table whose CREATE
    ''' text contains AUTOINCREMENT.
    ''' </summary>
    Public Identity As Boolean
End Class

''' <summary>SQL Server type of a result column.</summary>
Public Class ResultColumn
    Public Name As String
    Public TypeId As Byte
    Public MaxLen As Integer   ' bytes (strings) or fixed length (INTN etc.)
    ''' <summary>
    ''' Columns typed from their values in ColumnFromValues keep this default.
    ''' </summary>
    Public Nullable As Boolean = True
    Public Identity As Boolean
End Class

''' <summary>The databases named by the schema scripts; creates DATAFOLDER/X.sqlite on first use.</summary>
Public Class DatabaseCatalog
    Private ReadOnly _folder As String
    ''' <summary>
    ''' Keyed by script file name without extension, case-insensitively; a later script with the
    ''' same base name replaces an earlier one.
    ''' </summary>
    Private ReadOnly _scripts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Serializes the check-and-create in Open, so sessions sharing this catalog do not build the
    ''' same database twice.
    ''' </summary>
    Private ReadOnly _lock As New Object()

    Public Sub New(folder As String, scripts As IEnumerable(Of String))
        _folder = folder
        Directory.CreateDirectory(folder)
        For Each s In scripts
            _scripts(Path.GetFileNameWithoutExtension(s)) = Path.GetFullPath(s)
        Next
    End Sub

    Public Function Exists(name As String) As Boolean
        ' Checks only whether a schema script exists under the name, not whether its .sqlite file
        ' has been made yet.
        Return name IsNot Nothing AndAlso _scripts.ContainsKey(name)
    End Function

    ''' <summary>Canonical spelling of a database name (as the script file is named).</summary>
    Public Function CanonicalName(name As String) As String
        ' Throws KeyNotFoundException for an unknown name, so call Exists first; a differently
        ' cased name maps to the script's own spelling.
        Return Path.GetFileNameWithoutExtension(_scripts(name))
    End Function

    Public Function Open(name As String) As SqliteConnection
        Dim file = Path.Combine(_folder, CanonicalName(name) & ".sqlite")
        SyncLock _lock
            If Not System.IO.File.Exists(file) Then
                ' The schema is built in a side file and renamed into place only after the commit,
                ' so a failed build never leaves a half-made database under the real name; a
                ' leftover side file from an earlier failure is removed first.
                Dim tmp = file & ".creating"
                If System.IO.File.Exists(tmp) Then System.IO.File.Delete(tmp)
                ' Pooling is off so disposing the connection closes the side file before File.Move
                ' renames it.
                Using c As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = tmp, .Pooling = False}.ToString())
                    c.Open()
                    ' All schema statements run in one transaction, so either every one is applied
                    ' or none is.
                    Using tx = c.BeginTransaction()
                        For Each stmt In TranslateSchemaScript(System.IO.File.ReadAllText(_scripts(name)))
                            Using cmd = c.CreateCommand()
                                cmd.Transaction = tx
                                cmd.CommandText = stmt
                                cmd.ExecuteNonQuery()
                            End Using
                        Next
                        tx.Commit()
                    End Using
                End Using
                System.IO.File.Move(tmp, file)
            End If
        End SyncLock
        ' DefaultTimeout is the command timeout in seconds; the caller owns and must dispose the
        ' returned connection.
        Dim conn As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = file, .DefaultTimeout = 30}.ToString())
        conn.Open()
        Using cmd = conn.CreateCommand()
            ' WAL lets readers proceed while another connection writes, and busy_timeout makes a
            ' locked database wait up to 30000 ms instead of failing at once.
            cmd.CommandText = "PRAGMA journal_mode=WAL; PRAGMA busy_timeout=30000;"
            cmd.ExecuteNonQuery()
        End Using
        Return conn
    End Function
End Class

''' <summary>Result of one statement: either rows with columns, or a row count.</summary>
Public Class StatementResult
    ''' <summary>
    ''' Columns and Rows stay Nothing for statements that return no result columns.
    ''' </summary>
    Public Columns As List(Of ResultColumn)
    Public Rows As List(Of Object())
    ''' <summary>
    ''' Stays -1 when nothing ran, as for SET.
    ''' </summary>
    Public RowsAffected As Integer = -1
    Public CurCmd As UShort
End Class

''' <summary>Executes statements for one client session on its own SQLite connection.</summary>
Public Class SqlEngine
    Public ReadOnly Connection As SqliteConnection
    ''' <summary>
    ''' Per-session cache of table schemas, filled on first use; a table changed later in the
    ''' session keeps the columns read first.
    ''' </summary>
    Private ReadOnly _tables As New Dictionary(Of String, Dictionary(Of String, ColumnInfo))(StringComparer.OrdinalIgnoreCase)

    Public Sub New(conn As SqliteConnection)
        Connection = conn
    End Sub

    Private Function TableColumns(table As String) As Dictionary(Of String, ColumnInfo)
        Dim cols As Dictionary(Of String, ColumnInfo) = Nothing
        If _tables.TryGetValue(table, cols) Then Return cols
        cols = New Dictionary(Of String, ColumnInfo)(StringComparer.OrdinalIgnoreCase)
        Dim autoInc As Boolean = False
        Using cmd = Connection.CreateCommand()
            cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type='table' AND name=$n"
            cmd.Parameters.AddWithValue("$n", table)
            Dim sqlText = TryCast(cmd.ExecuteScalar(), String)
            ' A plain substring test on the table's CREATE text, which sqlite_master returns; a
            ' missing table gives Nothing and so no identity.
            autoInc = sqlText IsNot Nothing AndAlso sqlText.IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0
        End Using
        Using cmd = Connection.CreateCommand()
            ' The table name is quoted with its double quotes doubled so odd names still form one
            ' identifier.
            cmd.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim ci As New ColumnInfo With {
                        .Name = r.GetString(1),
                        .DeclType = If(r.IsDBNull(2), "", r.GetString(2)),
                        .NotNull = r.GetInt64(3) <> 0}
                    ' Column 5 of table_info is the column's position in the primary key, 0 when
                    ' it is not part of it.
                    Dim pk = r.GetInt64(5)
                    ' "cust_pk INTEGER PRIMARY KEY AUTOINCREMENT" qualifies and becomes a non-null
                    ' identity; a column declared INT does not.
                    If pk = 1 AndAlso autoInc AndAlso ci.DeclType.Equals("INTEGER", StringComparison.OrdinalIgnoreCase) Then
                        ci.Identity = True
                        ci.NotNull = True
                    End If
                    cols(ci.Name) = ci
                End While
            End Using
        End Using
        _tables(table) = cols
        Return cols
    End Function

    ''' <summary>Maps a declared SQL Server type (as kept in SQLite) to a TDS type.</summary>
    Public Shared Function ColumnFromDecl(name As String, decl As String) As ResultColumn
        Dim rc As New ResultColumn With {.Name = name}
        ' Group 1 is the base type, group 3 the length or MAX; an optional scale after a comma is
        ' ignored, so "NVARCHAR(50)" gives NVARCHAR and 50.
        Dim m = Regex.Match(If(decl, ""), "^\s*(\w+)\s*(\(\s*(\w+)\s*(,\s*\d+\s*)?\))?", RegexOptions.IgnoreCase)
        Dim baseType = m.Groups(1).Value.ToUpperInvariant()
        Dim lenText = m.Groups(3).Value
        Dim len As Integer = 0
        Dim isMax = lenText.Equals("MAX", StringComparison.OrdinalIgnoreCase)
        If isMax Then
            len = 4000
        ElseIf lenText <> "" Then
            ' Group 3 matches any word, so a length such as "(abc)" throws FormatException here.
            len = Integer.Parse(lenText, CultureInfo.InvariantCulture)
        End If
        Select Case baseType
            Case "INT", "INTEGER"
                rc.TypeId = TypIntN : rc.MaxLen = 4
            Case "DATETIME"
                rc.TypeId = TypDateTimN : rc.MaxLen = 8
            Case "VARCHAR"
                ' With no length, VARCHAR is sized 8000 bytes and CHAR 1.
                rc.TypeId = TypBigVarChar : rc.MaxLen = If(len > 0, len, 8000)
            Case "CHAR"
                rc.TypeId = TypBigChar : rc.MaxLen = If(len > 0, len, 1)
            Case Else
                ' Every other type, an empty declaration included, is sent as NVARCHAR with its
                ' length doubled to bytes: "NVARCHAR(50)" gives 100, no length gives 8000.
                rc.TypeId = TypNVarChar : rc.MaxLen = If(len > 0, len * 2, 8000)
        End Select
        If isMax AndAlso (rc.TypeId = TypNVarChar OrElse rc.TypeId = TypBigVarChar) Then rc.MaxLen = &HFFFF
        Return rc
    End Function

    ''' <summary>Type for an expression column, from the SQLite values it produced.</summary>
    Private Shared Function ColumnFromValues(name As String, ordinal As Integer, rows As List(Of Object())) As ResultColumn
        ' The first non-null value decides: a Long gives a 4-byte integer and anything else
        ' NVARCHAR of 8000 bytes; no rows or only nulls give the integer type.
        For Each row In rows
            Dim v = row(ordinal)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If TypeOf v Is Long Then Return New ResultColumn With {.Name = name, .TypeId = TypIntN, .MaxLen = 4}
            Return New ResultColumn With {.Name = name, .TypeId = TypNVarChar, .MaxLen = 8000}
        Next
        Return New ResultColumn With {.Name = name, .TypeId = TypIntN, .MaxLen = 4}
    End Function

    ''' <summary>Runs one translated statement with the given (by-name) parameters.</summary>
    Public Function Execute(stmt As TranslatedStatement, params As Dictionary(Of String, Object)) As StatementResult
        Dim res As New StatementResult()
        ' WITH is counted as a select; any other unknown first word gets command code 0.
        Select Case stmt.FirstWord
            Case "SELECT", "WITH" : res.CurCmd = CmdSelect
            Case "INSERT" : res.CurCmd = CmdInsert
            Case "UPDATE" : res.CurCmd = CmdUpdate
            Case "DELETE" : res.CurCmd = CmdDelete
            Case Else : res.CurCmd = 0
        End Select
        ' Returns before SQLite is touched, so Columns and Rows stay Nothing and RowsAffected
        ' stays -1.
        If stmt.FirstWord = "SET" Then Return res    ' session options: nothing to do
        Using cmd = Connection.CreateCommand()
            cmd.CommandText = stmt.Sql
            For Each kv In params
                ' Binds only parameters named in the text and not followed by a name character, so
                ' "@C" is not bound for "@Count"; a Nothing value is sent as DBNull.
                If Regex.IsMatch(stmt.Sql, Regex.Escape(kv.Key) & "(?![\w@#$])", RegexOptions.IgnoreCase) Then
                    cmd.Parameters.AddWithValue(kv.Key, If(kv.Value, DBNull.Value))
                End If
            Next
            Using r = cmd.ExecuteReader()
                ' With no result columns the statement is treated as a non-query; the reader is
                ' read to its end before RecordsAffected is taken.
                If r.FieldCount = 0 Then
                    While r.Read()
                    End While
                    res.RowsAffected = r.RecordsAffected
                    Return res
                End If
                ' Base table/column of each result column, for declared types.
                Dim baseTable(r.FieldCount - 1) As String
                Dim baseColumn(r.FieldCount - 1) As String
                ' Any error while reading the schema is swallowed; the arrays then stay Nothing
                ' and those columns are typed from their values instead.
                Try
                    Dim schema = r.GetSchemaTable()
                    For Each row As System.Data.DataRow In schema.Rows
                        Dim ord = Convert.ToInt32(row("ColumnOrdinal"), CultureInfo.InvariantCulture)
                        If schema.Columns.Contains("BaseTableName") AndAlso Not IsDBNull(row("BaseTableName")) Then baseTable(ord) = CStr(row("BaseTableName"))
                        If schema.Columns.Contains("BaseColumnName") AndAlso Not IsDBNull(row("BaseColumnName")) Then baseColumn(ord) = CStr(row("BaseColumnName"))
                    Next
                Catch ex As Exception
                    ' fall back to value types below
                End Try
                ' All rows are buffered before the columns are typed, because ColumnFromValues
                ' looks through them.
                res.Rows = New List(Of Object())()
                While r.Read()
                    Dim vals(r.FieldCount - 1) As Object
                    r.GetValues(vals)
                    res.Rows.Add(vals)
                End While
                res.Columns = New List(Of ResultColumn)()
                For k = 0 To r.FieldCount - 1
                    Dim name = r.GetName(k)
                    Dim rc As ResultColumn = Nothing
                    ' Declared types are used only when both base names are known and the column
                    ' exists in the cached schema; nullability and identity come from that schema
                    ' too.
                    If Not String.IsNullOrEmpty(baseTable(k)) AndAlso Not String.IsNullOrEmpty(baseColumn(k)) Then
                        Dim ci As ColumnInfo = Nothing
                        If TableColumns(baseTable(k)).TryGetValue(baseColumn(k), ci) Then
                            rc = ColumnFromDecl(name, ci.DeclType)
                            rc.Nullable = Not ci.NotNull
                            rc.Identity = ci.Identity
                        End If
                    End If
                    If rc Is Nothing Then rc = ColumnFromValues(name, k, res.Rows)
                    res.Columns.Add(rc)
                Next
                ' For a row-returning statement this is the number of rows read.
                res.RowsAffected = res.Rows.Count
            End Using
        End Using
        Return res
    End Function

End Class
