' Stand-in for SQL Server, which can't be had here: a TDS server for the program's System.Data.SqlClient that keeps
' the data in one SQLite file (through Microsoft.Data.Sqlite).
'
' Start:  dotnet stubs/sqlserver/bin/Debug/net10.0/sqlserver.dll <port> <database-file> <schema.sql>
'         e.g. dotnet .../sqlserver.dll 14330 /tmp/admin.db db/schema.sql
' It listens on 127.0.0.1:<port> and prints "listening on 127.0.0.1:<port>" once it takes connections. When the
' database file does not exist it is created by running schema.sql. Any user name and password are accepted, and
' the database named in the connection string is ignored: every connection works on the one file.
Module Program
    Private connectionString As String

    Function Main(args() As String) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: sqlserver <port> <database-file> <schema.sql>")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        connectionString = New SqliteConnectionStringBuilder With {.DataSource = args(1), .Pooling = False, .DefaultTimeout = 10}.ToString()
        If Not File.Exists(args(1)) Then
            Try
                CreateDatabase(File.ReadAllText(args(2)))
            Catch ex As Exception
                File.Delete(args(1))
                Console.Error.WriteLine("schema " & args(2) & ": " & ex.Message)
                Return 1
            End Try
        End If
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim session As New Session(client, OpenDatabase())
            Dim t As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    Private Sub CreateDatabase(schema As String)
        Using cn As SqliteConnection = OpenDatabase()
            Dim s As New Session(Nothing, cn)
            s.RunBatch("BEGIN TRANSACTION " & schema & vbLf & "; COMMIT", New List(Of Session.Result))
        End Using
    End Sub

    ' A SQLite connection with the function the program calls that SQLite lacks.
    Private Function OpenDatabase() As SqliteConnection
        Dim cn As New SqliteConnection(connectionString)
        cn.Open()
        ' dbo.offsetdate(hours): the current time shifted by the practice's time offset.
        cn.CreateFunction("offsetdate", Function(hours As Double) Date.Now.AddHours(hours).ToString("yyyy-MM-ddTHH:mm:ss.fff"))
        Return cn
    End Function
End Module
