''' <summary>
''' Lists image disciplines from the database in a list view and opens child forms to create, edit,
''' map image areas for, or configure option types for them. Populate reloads the list sorted by
''' description. The New and Edit forms call Populate again whenever they raise their Populate
''' event. Each row keeps the id in its first column and the description in its second, which Edit
''' and Image Areas read from the selected row.
''' </summary>
Public Class ImageDiscipline
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Populate must run before the selection below so that row 0 exists to select.
        Me.Populate()
        If lvImage.Items.Count > 0 Then
            Me.lvImage.Focus()
            lvImage.Items(0).Selected = True
            Me.lvImage.Select()
        End If
        Me.pbNew.Visible = False

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Public Sub Populate()
        ' Clearing first stops repeated calls through the Populate event from duplicating rows.
        Me.lvImage.Items.Clear()
        ' Sorts by the second selected column, the description.
        Dim strSQL As String = "select image_id, description from image_discipline order by 2"
        Dim dr As SqlClient.SqlDataReader = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(melralin.solutions.globals.swglobals.gDBConnection1, CommandType.Text, strSQL)
        Try
        While (dr.Read)
            Dim li As New ListViewItem(CType(dr.Item("image_id"), String))
            li.SubItems.Add(dr.Item("description"))
            Me.lvImage.AddRow(li)
        End While
        Finally
            ' Closes the reader even if reading a row throws.
            dr.Close()
        End Try
    End Sub
    Private Sub pbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' New passes 0 where Edit passes the selected row's id.
        Dim f As New ImageDisciplineEdit(0)
        AddHandler f.Populate, AddressOf Me.Populate
        melralin.solutions.globals.swglobals.CenterMdiWindow(f)
        f.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If Not Me.lvImage.SelectedItems.Count > 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If
        ' If the row's id text is not a valid integer, CType throws.
        Dim f As New ImageDisciplineEdit(CType(Me.lvImage.Items(Me.lvImage.SelectedIndices(0)).SubItems(0).Text, Integer))
        melralin.solutions.globals.swglobals.CenterMdiWindow(f)
        AddHandler f.Populate, AddressOf Me.Populate
        f.Show()
    End Sub

    Private Sub lvImage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImage.DoubleClick
        ' Reuses Edit's check that a row is selected.
        Me.pbEdit.PerformClick()
    End Sub

    Private Sub pbImageAreas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbImageAreas.Click
        If Not Me.lvImage.SelectedItems.Count > 0 Then
            MessageBox.Show("Please select a row before pressing Image Areas")
            Exit Sub
        End If
        Dim f As New ImageArea(CType(Me.lvImage.Items(Me.lvImage.SelectedIndices(0)).SubItems(0).Text, Integer), Me.lvImage.Items(Me.lvImage.SelectedIndices(0)).SubItems(1).Text, 1, Nothing)
        melralin.solutions.globals.swglobals.CenterMdiWindow(f)
        f.Show()
    End Sub
    Private Sub pbConfigTypes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConfigTypes.Click
        Dim f As New ImageOptionTypes
        melralin.solutions.globals.swglobals.CenterMdiWindow(f)
        f.Show()
    End Sub
End Class
