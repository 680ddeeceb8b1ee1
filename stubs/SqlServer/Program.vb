' Stand-in for SQL Server (not the real server): a small TDS 7.4 listener backed by
' SQLite. Usage: SqlServer PORT DATAFOLDER SCRIPT.sql [SCRIPT.sql ...]

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer PORT DATAFOLDER SCRIPT.sql [SCRIPT.sql ...]")
            Return 2
        End If
        Dim port = Integer.Parse(args(0), Globalization.CultureInfo.InvariantCulture)
        Dim catalog As New DatabaseCatalog(args(1), args.Skip(2))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port.ToString(Globalization.CultureInfo.InvariantCulture))
        Console.Out.Flush()
        Dim nextId As Integer = 50
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            ' Session ids start at 51 and only rise, so an ended session's id is never reused,
            ' unlike SQL Server.
            Dim spid = Interlocked.Increment(nextId)
            Dim t As New Thread(Sub() RunSession(client, catalog, spid)) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    Private Sub RunSession(client As TcpClient, catalog As DatabaseCatalog, spid As Integer)
        Try
            Using client
                Using session As New TdsSession(client.GetStream(), catalog, spid)
                    session.Run()
                End Using
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("session " & spid & " ended: " & ex.Message)
        End Try
    End Sub
End Module
