Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

' The plans list: PlanEdit raises Populate for it after a save, which reloads it.
Public Class Plans
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Populate must run after InitializeComponent, because it fills lvPlans, which exists only
        ' once the designer code has run.
        Populate()
        ' The first row is selected only when the list has rows. On an empty list, Items(0) would
        ' throw.
        If lvPlans.Items.Count > 0 Then
            lvPlans.Focus()
            lvPlans.Items(0).Selected = True
            lvPlans.Select()
        End If
    End Sub

    Public Sub Populate()
        Dim lvItem As ListViewItem
        Dim reader As SqlClient.SqlDataReader

        ' The list is cleared first. When PlanEdit raises Populate again after a save, the reload
        ' then replaces the rows instead of adding to them.
        lvPlans.Items.Clear()
        ' Rows follow sequence_no, not description, so the stored order decides the list order.
        reader = ExecuteReader(gDBConnection1, CommandType.Text, "select plan_id, description, status from plans order by sequence_no")
        While reader.Read
            ' The id goes in the zero-width first column, where Edit reads it back.
            lvItem = New ListViewItem(CStr(reader.Item("plan_id")))
            lvItem.SubItems.Add(sNullToEmpty(reader.Item("description")))
            lvItem.SubItems.Add(sNullToEmpty(reader.Item("status")))
            lvPlans.AddRow(lvItem)
        End While
        ' Closing the reader releases gDBConnection1. That connection is shared with other
        ' screens, and a SqlConnection allows only one open reader at a time.
        reader.Close()

    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim frmAdd As PlanEdit

        ' A new plan has no row yet, so -1 is passed in place of the selected row's id that pbEdit
        ' uses.
        frmAdd = New PlanEdit(-1)
        AddHandler frmAdd.Populate, AddressOf Me.Populate
        CenterMdiWindow(frmAdd)
        frmAdd.Show()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim frmEdit As PlanEdit

        If Not lvPlans.SelectedItems.Count > 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' SubItems(0) is the hidden id column that Populate wrote. CInt turns it back into the
        ' plan id.
        frmEdit = New PlanEdit(CInt(lvPlans.Items(lvPlans.SelectedIndices(0)).SubItems(0).Text))
        CenterMdiWindow(frmEdit)
        AddHandler frmEdit.Populate, AddressOf Me.Populate
        frmEdit.Show()

    End Sub

    Private Sub lvPlans_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPlans.DoubleClick
        ' A double-click goes through pbEdit, so it gets the same check that a row is selected.
        pbEdit.PerformClick()
    End Sub
End Class
