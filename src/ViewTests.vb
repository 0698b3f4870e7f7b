' Fills a list of ortho areas when the form is built, then opens an edit form for the chosen
' area's id, either from the Edit button or from a double-click on a row.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Data
Imports C1.Win.C1Schedule
Imports C1.C1Schedule
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports Melralin.Solutions.globals.swglobals
Imports Melralin.Solutions


Public Class ViewTests


    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after InitializeComponent() call.
        Populate()

    End Sub

    Public Sub Populate()

        Dim qry As String
        Dim dataReader As SqlDataReader

        qry = "SELECT ortho_area_id, description FROM ortho_areas ORDER BY ortho_area_id"
        dataReader = ExecuteReader(gDBConnection1, CommandType.Text, qry)

        While dataReader.Read

            ' The id goes in the item's own text, which is sub-item 0, where pbEdit_Click reads it
            ' back.
            Dim rowToADd As New ListViewItem(CStr(intNullToEmpty(dataReader("ortho_area_id"))))
            rowToADd.SubItems.Add(sNullToEmpty(dataReader("description")))
            lvOrthoAreas.AddRow(rowToADd)

        End While

        ' The reader is closed once every row has been read.
        dataReader.Close()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click

        If lvOrthoAreas.SelectedItems.Count > 0 Then

            ' Only the first selected row is used, and its id text is turned back into an integer
            ' with CInt.
            Dim EditTestView As New EditTests(CInt(lvOrthoAreas.Items(lvOrthoAreas.SelectedIndices.Item(0)).SubItems(0).Text))
            CenterMdiWindow(EditTestView)
            EditTestView.Show()

        Else

            MessageBox.Show("Please select a row before pressing Edit")

        End If

    End Sub

    Private Sub lvOrthoAreas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvOrthoAreas.DoubleClick

        ' A double-click goes through the Edit button's handler, so it gets the same check that a
        ' row is selected.
        Me.pbEdit.PerformClick()

    End Sub
End Class
