Imports Melralin.Solutions.globals.swglobals
Imports Melralin.Solutions.swdbHelper.dbHelper

''' <summary>
''' Form that lists a fixed set of workflow screens and opens a chosen one for editing.
''' </summary>
Public Class CustomScreen
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard


    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Populate()
    End Sub

    ''' <summary>
    ''' Clearing the list first lets the list be reloaded without duplicating rows; only language 1
    ''' rows with screen ids 75 to 81 or 161 to 174 are listed, sorted by name.
    ''' </summary>
    Public Sub Populate()
        lvScreens.Items.Clear()
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem

        Dim strsql As String
        strsql = "select screen_id, name from workflow_items where (screen_id in (75,76,77,78,79,80,81) or screen_id between 161 and 174) and language_id=1 order by name"

        dr = ExecuteReader(gDBConnection1, CommandType.Text, strsql)
        Try

        Do While dr.Read
            lvi = New ListViewItem(CStr(dr("screen_id")))
            lvi.SubItems.Add(dr("name"))
            lvi.SubItems.Add(intNullToEmpty(dr.Item("screen_id")).ToString)
            lvScreens.AddRow(lvi)
        Loop
        Finally
            ' Closing in Finally frees the reader even if filling the list throws.
            dr.Close()
        End Try
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvScreens.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            ' Only the first selected row is used: its first column (screen id) and second column
            ' (name) are passed to the edit form.
            Dim P2 As CustomScreenEdit = New CustomScreenEdit(lvScreens.Items(lvScreens.SelectedIndices(0)).SubItems(0).Text, lvScreens.Items(lvScreens.SelectedIndices(0)).SubItems(1).Text)
            CenterMdiWindow(P2)
            P2.Show()

        End If

    End Sub

    Private Sub lvScreens_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvScreens.DoubleClick
        ' Double-click reuses the Edit button's handler, including its no-selection message.
        pbEdit.PerformClick()
    End Sub
End Class
