' Stand-in for the external id tool dopu.exe and the service behind it, which can't be had here.
' MUSetup's "Generate New ID" runs it from the program's folder with key=value arguments (command, name, ...);
' the real tool registers the practice and leaves the new id in mu_setup.health_vault_id, where the screen reads it.
' This stand-in contacts no service: it makes a new id and stores it there through the program's connection setting.
Module Dopu

    Function Main(ByVal args() As String) As Integer
        Dim config As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "melralinsolutionschirowriteadmin.exe.config")
        Dim connectionString As String = XDocument.Load(config).Descendants("setting").
            First(Function(s) s.@name = "ConnectionString").<value>.Value
        Using cn As New System.Data.SqlClient.SqlConnection(connectionString)
            cn.Open()
            Using cmd As New System.Data.SqlClient.SqlCommand("update mu_setup set health_vault_id = @health_vault_id", cn)
                cmd.Parameters.AddWithValue("@health_vault_id", Guid.NewGuid().ToString())
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return 0
    End Function

End Module
