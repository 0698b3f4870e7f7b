Imports System.IO
Imports System.Net.Sockets

' Starts the SQL Server stand-in on its own port with a fresh database, then the program through its own start.
<SetUpFixture>
Public Class TestHost
    ' ADMIN_TEST_PORT and ADMIN_REPO let several test runs share a machine.
    Public Shared ReadOnly Port As Integer = CInt(If(Environment.GetEnvironmentVariable("ADMIN_TEST_PORT"), "14331"))
    ''' <summary>
    ''' Set once by StartProgram and closed by StopProgram; the Ui helpers read its MDI children and
    ''' menu.
    ''' </summary>
    Public Shared Main As MainWindow
    Private Shared _server As Process

    Public Shared ReadOnly Property ConnectionString As String
        Get
            ' With Pooling=false, closing a connection closes its socket instead of keeping it in
            ' a pool.
            Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=admin;User ID=sa;Password=sa;Pooling=false"
        End Get
    End Property

    Private Shared Function RepoRoot() As String
        ' Walks up the folders from ADMIN_REPO, or from the test binaries' folder, until one holds
        ' db/schema.sql.
        Dim dir As String = If(Environment.GetEnvironmentVariable("ADMIN_REPO"), AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(dir, "db", "schema.sql"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return dir
    End Function

    <OneTimeSetUp>
    Public Sub StartProgram()
        Dim root As String = RepoRoot()
        ' The process id in the file name keeps concurrent runs apart, and deleting any leftover
        ' file gives each run an empty database.
        Dim dbFile As String = Path.Combine(Path.GetTempPath(), "admin-tests-" & Process.GetCurrentProcess().Id & ".db")
        If File.Exists(dbFile) Then File.Delete(dbFile)
        _server = Process.Start(New ProcessStartInfo("dotnet", String.Format("""{0}"" {1} ""{2}"" ""{3}""",
            Path.Combine(root, "stubs", "sqlserver", "bin", "Debug", "net10.0", "sqlserver.dll"), Port, dbFile,
            Path.Combine(root, "db", "schema.sql"))) With {.UseShellExecute = False})
        ' Polls the port up to 100 times, 200 ms apart (about 20 seconds), until the server
        ' accepts a connection; after the last try the start goes ahead anyway.
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(200)
            End Try
        Next
        Main = Program.Start(ConnectionString)
        Main.Show()
    End Sub

    <OneTimeTearDown>
    Public Sub StopProgram()
        Main.Close()
        ' Kills the server only if it was started and is still running.
        If _server IsNot Nothing AndAlso Not _server.HasExited Then _server.Kill()
    End Sub
End Class
