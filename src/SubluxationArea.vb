' Lists the rows of the subluxation_areas table in seq_no order and lets the user reorder them or
' open an edit or mapping window for the selected row. Populate is the shared refresh: it clears
' and reloads the list, and every child window opened here has it attached to its Populate event
' so the child can trigger a reload. Each list item holds the id as its text, then area, default
' description and sequence number as subitems. The move buttons read ids and sequence numbers back
' from those positions, so the column order built in Populate must stay in step with them. After a
' move, the list is reloaded and the row at the new position is selected.
Imports melralin.solutions.globals
Imports melralin.solutions.swdbhelper

Public Class SubluxationArea
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Set true only as the last step of the constructor, once the list has been loaded and the
	''' first row selected.
	''' </summary>
	Private bInitialized As Boolean = False

    Public Sub New()
        MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

        ' Loading runs before the focus step, so the item count below reflects the database rows.
        Populate()

        'such a badly  implemented control
        'this will force the focus on the listview
        If Me.lvSubluxationArea.Items.Count > 0 Then
            Me.lvSubluxationArea.Focus()
            Me.lvSubluxationArea.Items.Item(0).Selected = True
            Me.lvSubluxationArea.Select()
        End If

        Me.btnDown.Enabled = True
        Me.btnUp.Enabled = True
		Me.bInitialized = True


        ' This flag only changes the window title; the table and columns used stay the same.
        If gUseJointDysfunction = True Then
            Me.Text = "Joint Dysfunction Areas"
        End If
    End Sub

    Public Sub Populate()
        ' Clearing first keeps repeated calls from child windows or the move buttons from
        ' duplicating rows.
        Me.lvSubluxationArea.Items.Clear()

        Dim strSQL As String = "select subluxation_area_id, area, default_desc, seq_no from subluxation_areas "
        ' Ordering by seq_no makes list index order match sequence order, which the move buttons
        ' rely on when they treat the row at index minus one or plus one as the neighbour to swap
        ' with.
        strSQL += " order by seq_no"

        Dim drSubluxationhArea As SqlClient.SqlDataReader
        ' The reader is opened before the Try, and the Finally closes it even if reading a row
        ' throws.
        drSubluxationhArea = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
        Try

        Dim itemX As ListViewItem
        While drSubluxationhArea.Read
            ' Subitem 0 is the id, which the Edit, mapping and move handlers parse with CInt.
            itemX = New ListViewItem(CStr(drSubluxationhArea.Item("subluxation_area_id")))  'text property is the first subitem
            itemX.SubItems.Add(drSubluxationhArea.Item("area"))
            itemX.SubItems.Add(sNullToEmpty(drSubluxationhArea.Item("default_desc")))
            ' Subitem 3 is the sequence number that the move buttons parse back with CInt.
            itemX.SubItems.Add(CStr(intNullToEmpty(drSubluxationhArea.Item("seq_no"))))
            Me.lvSubluxationArea.AddRow(itemX)
        End While

        Finally
            drSubluxationhArea.Close()
        End Try
    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' The New button passes 0 where Edit passes the selected row's id.
        Dim setup As New SubluxationAreaEdit(0)
        ' Lets the edit window refresh this list by raising its Populate event.
        AddHandler setup.Populate, AddressOf Me.Populate
        CenterMdiWindow(setup)
        setup.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If Me.lvSubluxationArea.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        Dim setup As New SubluxationAreaEdit(CInt(Me.lvSubluxationArea.Items.Item(Me.lvSubluxationArea.SelectedIndices(0)).SubItems(0).Text))
        CenterMdiWindow(setup)
        AddHandler setup.Populate, AddressOf Me.Populate
        setup.Show()
    End Sub

    Private Sub lvSubluxationArea_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSubluxationArea.DoubleClick
        ' Reuses the Edit path, including its message when nothing is selected.
        Me.pbEdit.PerformClick()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        If Me.lvSubluxationArea.Items.Count <= 0 Then Exit Sub

        If Me.lvSubluxationArea.SelectedItems.Count > 0 Then
            Dim selectedRow As Integer = Me.lvSubluxationArea.SelectedIndices(0)
            Dim selectedID As Integer = CInt(Me.lvSubluxationArea.SelectedItems(0).Text)
            Dim selectedSequence, aboveSequence, aboveID As Integer
            Dim sql As String
            If selectedRow = 0 Then Exit Sub  'nothing higher

            ' Example: selected index 2 has seq 30 and index 1 has seq 20; the selected row gets
            ' 20 and the one above gets 30, so after reloading the selected row sits at index 1.
            aboveID = CInt(Me.lvSubluxationArea.Items(selectedRow - 1).Text)
            selectedSequence = CInt(Me.lvSubluxationArea.Items(selectedRow).SubItems(3).Text)
            aboveSequence = CInt(Me.lvSubluxationArea.Items(selectedRow - 1).SubItems(3).Text)

            Try
                ''update the selected row temporarily so that you can update the sequence number that
                ''you are moving up.
                sql = "update subluxation_areas set seq_no = " & aboveSequence.ToString & _
                    " where subluxation_area_id = " & selectedID.ToString
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

                ''update the one that you are moving up
                sql = "update subluxation_areas set seq_no = " & selectedSequence.ToString & _
                    " where subluxation_area_id = " & aboveID.ToString
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)


            Catch ex As Exception
                GlobalErrorHandler(ex)
            End Try

            ' Reload happens even when an update failed and was handled, so the list shows what
            ' the table now holds.
            Populate()
            Me.lvSubluxationArea.Focus()
            Me.lvSubluxationArea.Items(selectedRow - 1).Selected = True
        End If

    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If Me.lvSubluxationArea.Items.Count <= 0 Then Exit Sub

        If Me.lvSubluxationArea.SelectedItems.Count > 0 Then
            Dim selectedRow As Integer = Me.lvSubluxationArea.SelectedIndices(0)
            Dim selectedID As Integer = CInt(Me.lvSubluxationArea.SelectedItems(0).Text)
            Dim selectedSequence, belowSequence, belowID As Integer
            Dim sql As String
            ' The last row has no neighbour below to swap with.
            If selectedRow = Me.lvSubluxationArea.Items.Count - 1 Then Exit Sub   'most low already

            ' Example: selected index 1 has seq 20 and index 2 has seq 30; the two values are
            ' swapped, so after reloading the selected row sits at index 2.
            belowID = CInt(Me.lvSubluxationArea.Items(selectedRow + 1).Text)
            selectedSequence = CInt(Me.lvSubluxationArea.Items(selectedRow).SubItems(3).Text)
            belowSequence = CInt(Me.lvSubluxationArea.Items(selectedRow + 1).SubItems(3).Text)

            Try
                ''update the selected row temporarily so that you can update the sequence number that
                ''you are moving down.
                sql = "update subluxation_areas set seq_no = " & belowSequence.ToString & _
                    " where subluxation_area_id = " & selectedID.ToString
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

                ''update the one that you are moving down
                sql = "update subluxation_areas set seq_no = " & selectedSequence.ToString & _
                    " where subluxation_area_id = " & belowID.ToString
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)


            Catch ex As Exception
                GlobalErrorHandler(ex)
            End Try

            Populate()
            Me.lvSubluxationArea.Focus()
            Me.lvSubluxationArea.Items(selectedRow + 1).Selected = True
        End If

    End Sub

    Private Sub pbMapListings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMapListings.Click
        If Me.lvSubluxationArea.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' Opens the mapping window for the selected row's id, wired to the same Populate refresh
        ' as the edit window.
        Dim setup As New SubluxationMapping(CInt(Me.lvSubluxationArea.Items.Item(Me.lvSubluxationArea.SelectedIndices(0)).SubItems(0).Text))
        CenterMdiWindow(setup)
        AddHandler setup.Populate, AddressOf Me.Populate
        setup.Show()
    End Sub

End Class
