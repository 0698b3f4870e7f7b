Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

' The reactions list: ReactionsEdit raises Populate for it after a save, which reloads it.
Public Class Reactions
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Populate fills lvReactions before the first row is selected, and it needs
        ' InitializeComponent to have run first.
        Populate()
        ' Selection is skipped on an empty list, where Items(0) would throw.
        If lvReactions.Items.Count > 0 Then
            lvReactions.Focus()
            lvReactions.Items(0).Selected = True
            lvReactions.Select()
        End If
    End Sub

    Public Sub Populate()
        Dim lvItem As ListViewItem
        Dim reader As SqlClient.SqlDataReader

        ' The clear makes repeated Populate calls, raised by ReactionsEdit after saves, replace
        ' the rows rather than append to them.
        lvReactions.Items.Clear()
        ' "order by 2" sorts on description, the second selected column.
        reader = ExecuteReader(gDBConnection1, CommandType.Text, "select reaction_id, description, status from reactions order by 2")
        While reader.Read
            ' The id goes in the zero-width first column, where Edit reads it back.
            lvItem = New ListViewItem(CStr(reader.Item("reaction_id")))
            lvItem.SubItems.Add(sNullToEmpty(reader.Item("description")))
            lvItem.SubItems.Add(sNullToEmpty(reader.Item("status")))
            lvReactions.AddRow(lvItem)
        End While
        ' The shared gDBConnection1 accepts another reader only after this one is closed.
        reader.Close()

    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim frmAdd As ReactionsEdit

        ' A new reaction passes 0 as its id, where pbEdit passes the selected row's id.
        frmAdd = New ReactionsEdit(0)
        ' The handler is attached before Show, so a save in the new editor reloads this list.
        AddHandler frmAdd.Populate, AddressOf Me.Populate
        CenterMdiWindow(frmAdd)
        frmAdd.Show()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim frmEdit As ReactionsEdit

        If Not lvReactions.SelectedItems.Count > 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' SubItems(0) holds the reaction id stored by Populate, converted back with CInt.
        frmEdit = New ReactionsEdit(CInt(lvReactions.Items(lvReactions.SelectedIndices(0)).SubItems(0).Text))
        CenterMdiWindow(frmEdit)
        AddHandler frmEdit.Populate, AddressOf Me.Populate
        frmEdit.Show()

    End Sub

    Private Sub lvReactions_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvReactions.DoubleClick
        ' Double-click reuses pbEdit, including its check for a selected row.
        pbEdit.PerformClick()
    End Sub
End Class
