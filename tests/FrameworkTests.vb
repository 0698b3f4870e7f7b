' The framework's globals that every screen's keys and windows rest on.
Public Class FrameworkTests

    <Test>
    Public Sub GetKeyGoesPastBothTheKeyTableAndTheTableItself()
        ' The key table holds 1 for education ids, so the first new id is 2 at least.
        Dim first As Integer = GetKey("education", "education_id")
        Assert.GreaterOrEqual(first, 2)
        Assert.AreEqual(first + 1, GetKey("Education", "education_id"))
        ' With no key table row, the next key follows the table's highest.
        Scalar("insert into reactions (reaction_id, description, status) values (90041, 'Rash', 'Active')")
        Assert.AreEqual(90042, GetKey("reactions", "reaction_id"))
    End Sub

    <Test>
    Public Sub GetMinKeyGivesUserKeysBelowZero()
        Dim first As Integer = GetMinKey("image_areas", "image_areas_id")
        Assert.Less(first, 0)
        Scalar("insert into image_areas (image_id, image_areas_id, description) values (1, " & first & ", 'User area')")
        Assert.AreEqual(first - 1, GetMinKey("image_areas", "image_areas_id"))
    End Sub

    <Test>
    Public Sub CenterMdiWindowMakesTheScreenAChildOfTheMainWindow()
        Dim screen As New Languages
        CenterMdiWindow(screen)
        screen.Show()
        Try
            Assert.AreSame(TestHost.Main, screen.MdiParent)
            Assert.Contains(screen, TestHost.Main.MdiChildren)
        Finally
            screen.Close()
        End Try
    End Sub

End Class
