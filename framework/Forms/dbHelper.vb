Namespace Melralin.Solutions.swdbhelper

    ''' <summary>
    ''' Runs the screens' SQL on one of the shared connections. The connection is opened when it is
    ''' closed and left open afterwards, because the screens reuse it right after each call.
    ''' </summary>
    Public Class dbHelper

        ''' <summary>
        ''' Returns a reader over the query's rows. The caller closes the reader before the next
        ''' command runs on the same connection.
        ''' </summary>
        Public Shared Function ExecuteReader(ByVal connection As SqlClient.SqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray parameters() As SqlClient.SqlParameter) As SqlClient.SqlDataReader
            Dim cmd As SqlClient.SqlCommand = CreateCommand(connection, commandType, commandText, parameters)
            Return cmd.ExecuteReader()
        End Function

        ''' <summary>
        ''' Runs a statement and returns the number of rows it changed. Errors reach the caller.
        ''' </summary>
        Public Shared Function ExecuteNonQuery(ByVal connection As SqlClient.SqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray parameters() As SqlClient.SqlParameter) As Integer
            Using cmd As SqlClient.SqlCommand = CreateCommand(connection, commandType, commandText, parameters)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Private Shared Function CreateCommand(ByVal connection As SqlClient.SqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal parameters() As SqlClient.SqlParameter) As SqlClient.SqlCommand
            globals.swglobals.OpenConnection(connection)
            Dim cmd As New SqlClient.SqlCommand(commandText, connection)
            cmd.CommandType = commandType
            cmd.Parameters.AddRange(parameters)
            Return cmd
        End Function

    End Class

End Namespace
