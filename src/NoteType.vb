' Lists note types, which are the screen_part rows with id 0 or id 100 and up, sorted by
' description, and lets the user add or edit them. New and Edit both open a NoteTypeEdit form and
' subscribe Populate to its Populate event, so the list reloads when that form raises it after a
' save.
Imports Melralin.Solutions.swWindowControls
Public Class NoteType
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The list is filled after InitializeComponent creates lvNoteType, and its first row is
        ' selected so Edit works without a click.
        Populate()
        If lvNoteType.Items.Count > 0 Then
            lvNoteType.Focus()
            lvNoteType.Items(0).Selected = True
            lvNoteType.Select()
        End If
    End Sub

    Public Sub Populate()
        Dim lvItem As ListViewItem
        Dim reader As SqlClient.SqlDataReader
        Dim sSQL As String

        lvNoteType.Items.Clear()
        ' For ids 5, 0 and 120, only 0 and 120 are listed; "order by 2" sorts on the description
        ' column.
        sSQL = "select screen_part_id, description, status from screen_part where screen_part_id = 0 or screen_part_id >= 100 order by 2"
        reader = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(melralin.solutions.globals.swglobals.gDBConnection1, CommandType.Text, sSQL)
        Try
        While reader.Read
            lvItem = New ListViewItem(CStr(reader.Item("screen_part_id")))
            lvItem.SubItems.Add(reader.Item("description"))
            lvItem.SubItems.Add(melralin.solutions.globals.swglobals.sNullToEmpty(reader.Item("status")))
            lvNoteType.AddRow(lvItem)
        End While
        Finally
            ' The Finally block closes the reader even if reading a row throws.
            reader.Close()
        End Try

    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim frmAdd As NoteTypeEdit

        ' The id -1 tells NoteTypeEdit to open in add mode.
        frmAdd = New NoteTypeEdit(-1)
        AddHandler frmAdd.Populate, AddressOf Me.Populate

        melralin.solutions.globals.swglobals.CenterMdiWindow(frmAdd)
        frmAdd.Show()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim frmEdit As NoteTypeEdit

        If Not lvNoteType.SelectedItems.Count > 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' The key is the screen_part_id text that Populate put in the selected row's first column.
        frmEdit = New NoteTypeEdit(CInt(lvNoteType.Items(lvNoteType.SelectedIndices(0)).SubItems(0).Text))
        melralin.solutions.globals.swglobals.CenterMdiWindow(frmEdit)
        AddHandler frmEdit.Populate, AddressOf Me.Populate
        frmEdit.Show()

    End Sub

    Private Sub lvNoteType_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvNoteType.DoubleClick
        ' Double-click reuses Edit's selection check.
        pbEdit.PerformClick()
    End Sub
End Class
