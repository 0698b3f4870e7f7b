Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

' The alert types list: AlertsEdit raises Populate for it after a save, which reloads it.
Public Class Alerts
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Populate fills the list before the first row is selected; with no alert types nothing is
        ' selected, and Edit then asks for a selection.
        Populate()
        If lvAlerts.Items.Count > 0 Then
            lvAlerts.Focus()
            lvAlerts.Items(0).Selected = True
            lvAlerts.Select()
        End If
    End Sub

    Public Sub Populate()
        Dim lvItem As ListViewItem
        Dim reader As SqlClient.SqlDataReader

        ' Clearing first lets the Populate event call this again without stacking duplicate rows.
        ' Rows follow sequence_no.
        lvAlerts.Items.Clear()
        reader = ExecuteReader(gDBConnection1, CommandType.Text, "select alert_type_id, description, status from alert_types order by sequence_no")
        While reader.Read
            ' The id goes in the zero-width first column, where Edit reads it back.
            lvItem = New ListViewItem(CStr(reader.Item("alert_type_id")))
            lvItem.SubItems.Add(sNullToEmpty(reader.Item("description")))
            lvItem.SubItems.Add(sNullToEmpty(reader.Item("status")))
            lvAlerts.AddRow(lvItem)
        End While
        reader.Close()

    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim frmAdd As AlertsEdit

        ' New passes 0 as the id, while Edit passes the selected row's alert_type_id.
        frmAdd = New AlertsEdit(0)
        ' Wiring Populate here means a save in this window reloads the list.
        AddHandler frmAdd.Populate, AddressOf Me.Populate
        CenterMdiWindow(frmAdd)
        frmAdd.Show()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim frmEdit As AlertsEdit

        If Not lvAlerts.SelectedItems.Count > 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' Only the first selected row is opened, using the id Populate put in its first column.
        frmEdit = New AlertsEdit(CInt(lvAlerts.Items(lvAlerts.SelectedIndices(0)).SubItems(0).Text))
        CenterMdiWindow(frmEdit)
        AddHandler frmEdit.Populate, AddressOf Me.Populate
        frmEdit.Show()

    End Sub

    Private Sub lvAlerts_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAlerts.DoubleClick
        ' Double-click goes through Edit, so it gets the same selection check.
        pbEdit.PerformClick()
    End Sub
End Class
