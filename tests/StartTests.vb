' The program's start: Sub Main's path to the main window and its menu.
Public Class StartTests

    <Test>
    Public Sub StartOpensConnectionsAndMainWindowWithMenu()
        Assert.AreEqual(ConnectionState.Open, gDBConnection1.State)
        Assert.AreEqual(ConnectionState.Open, gDBConnection3.State)
        Assert.IsTrue(TestHost.Main.IsMdiContainer)
        Assert.AreEqual(6, TestHost.Main.msMain.Items.Count)
    End Sub

End Class
