Imports System.Data.SqlClient
Imports melralin.solutions.globals.swglobals

' The program's start: opens the shared connections that the globals module holds, then runs the main window.
Public Module Program

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(Start(My.Settings.ConnectionString))
    End Sub

    ' Opens gDBConnection1 to 3 on the given connection string and builds the main MDI window.
    Public Function Start(ByVal connectionString As String) As MainWindow
        gEnableKioskLanguageSelect = My.Settings.EnableKioskLanguageSelect
        gDBConnection1 = New SqlConnection(connectionString)
        gDBConnection2 = New SqlConnection(connectionString)
        gDBConnection3 = New SqlConnection(connectionString)
        gDBConnection1.Open()
        gDBConnection2.Open()
        gDBConnection3.Open()
        Return New MainWindow
    End Function

End Module
