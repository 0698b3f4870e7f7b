' Lists treatment areas in a list view and lets the user reorder the areas mapped to exercises, or
' open a mapping form for one area. Populate always loads the areas with at least one exercise
' mapping, flagged 'Y' and ordered by seq_no_activity. When the sequencing box is clear, it then
' appends the unmapped areas, flagged 'N'. Ticking the box enables the up and down buttons and
' reloads the list, so reordering works on mapped areas alone, whose list positions follow their
' stored sequence. Each move swaps two stored sequence values, reloads the list and reselects the
' moved row at its new position.
Option Strict Off
Option Explicit On

Imports Melralin.Solutions.globals
Imports System.Data.SqlClient
Imports Melralin.Solutions.swdbhelper


Partial Public Class ExerciseAreas
	Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

	''' <summary>
	''' Starts False in the constructor and is set True only after the list is loaded and the move
	''' buttons are disabled.
	''' </summary>
	Private bInitialized As Boolean

	Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

    End Function

    'Populates the listview with all treatmant areas

    Public Sub [Populate]()

		Dim reader As SqlDataReader
		Dim sql As String
		Dim listItem As ListViewItem

		' Clearing first keeps repeated calls from the checkbox and move handlers from stacking
		' duplicate rows.
		lvProtocolArea.Items.Clear()

		' Get areas of pain mapped
		sql = "select treatment_area_id, area, 'Y', seq_no_activity from treatment_area a"
		sql = sql & " where exists (select * from exercises_area_mapping b where a.treatment_area_id = b.treatment_area_id) "
		sql = sql & " order by seq_no_activity"

		reader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sql)

		While reader.Read
			' Each row holds the id as item text, then the area name, the mapped flag, and at
			' SubItems(3) the sequence number that the move handlers read back.
			listItem = New ListViewItem(CStr(reader("treatment_area_id")))
			listItem.SubItems.Add(sNullToEmpty(reader(1)))
			listItem.SubItems.Add(sNullToEmpty(reader(2)))
			listItem.SubItems.Add(intNullToEmpty(reader(3)).ToString)
			lvProtocolArea.AddRow(listItem)
		End While
		reader.Close()

		' With the box clear, the unmapped areas follow the mapped ones, ordered by category and
		' then seq_no, so their sequence column holds seq_no rather than seq_no_activity.
		If cbSequencing.Checked = False Then
			' Get remaining areas of pain
			sql = "select treatment_area_id, area, 'N', seq_no from treatment_area a, treatment_area_categories b where a.treatment_area_cat_id = b.treatment_area_cat_id "
			sql = sql & " and not exists (select * from exercises_area_mapping c where a.treatment_area_id = c.treatment_area_id) "
			sql = sql & " order by b.treatment_area_cat_id,seq_no"

			reader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sql)

			While reader.Read
				listItem = New ListViewItem(CStr(reader("treatment_area_id")))
				listItem.SubItems.Add(sNullToEmpty(reader(1)))
				listItem.SubItems.Add(sNullToEmpty(reader(2)))
				listItem.SubItems.Add(intNullToEmpty(reader(3)).ToString)
				lvProtocolArea.AddRow(listItem)
			End While
			reader.Close()
		End If

	End Sub

	Private Sub lvProtocolArea_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvProtocolArea.DoubleClick
		' Double-clicking a row opens the mapping form the same way the mapping button does.
		Me.pbMapping.PerformClick()
	End Sub
	'enables the up and down buttons depending on "sequencing" checkbox status

	Private Sub cbSequencing_CheckedChanged(ByVal sender As Object, _
			ByVal e As System.EventArgs) Handles cbSequencing.CheckedChanged
		If cbSequencing.Checked = True Then
			btnDown.Enabled = True
			btnUp.Enabled = True
		Else
			btnUp.Enabled = False
			btnDown.Enabled = False
		End If
		' Reloading here switches between the mapped-only list and the full list.
		Me.Populate()
	End Sub

	'Moves the selected record up in the listbox and upates the database
	'so that the selected record has a decremented sequence

	Private Sub btnUp_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
		Dim index As Integer
		Dim keyiID As Integer

		If lvProtocolArea.Items.Count > 0 Then
            If lvProtocolArea.SelectedItems.Count > 0 Then
                index = lvProtocolArea.SelectedIndices(0)
                keyiID = lvProtocolArea.SelectedItems(0).Text

                ' Row 0 has no neighbour above, so nothing is swapped or reloaded.
                If index = 0 Then
                    Exit Sub 'cannot move up selected item is first in list
                End If
                ' Seq holds the neighbour's treatment_area_id, read from its item text; with
                ' Option Strict Off the text converts to Integer implicitly.
                Dim Seq As Integer = lvProtocolArea.Items(index - 1).Text
                Dim SeqTmp As Integer = lvProtocolArea.Items(index).SubItems(3).Text
                Dim NewSeqTmp As Integer = lvProtocolArea.Items(index - 1).SubItems(3).Text

                Try
                    ' Swap: the selected area takes the neighbour's sequence and the neighbour
                    ' takes the selected one's. For example, selected id 5 with 30 and the row
                    ' above, id 7 with 20, become id 5 with 20 and id 7 with 30.
                    Dim sql As String = "update treatment_area set seq_no_activity = " & NewSeqTmp.ToString & " where treatment_area_id = " & keyiID.ToString
                    dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

                    sql = "update treatment_area set seq_no_activity = " & SeqTmp.ToString & " where treatment_area_id = " & Seq.ToString
                    dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                Catch sqle As Exception
                    ' Errors go to GlobalErrorHandler, and the list is still reloaded afterwards.
                    GlobalErrorHandler(sqle)
                End Try

                Me.Populate()
                lvProtocolArea.Focus()
                ' After the reload the moved area sits one row higher, because the list is ordered
                ' by seq_no_activity, so that row is reselected.
                lvProtocolArea.Items(index - 1).Selected = True
            End If
        End If

	End Sub

	'Moves the selected record down in the listbox and upates the database
	'so that the selected record has an incremented sequence
	Private Sub btnDown_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
		Dim index As Integer
		Dim keyiID As Integer

		If lvProtocolArea.Items.Count > 0 Then
            If lvProtocolArea.SelectedItems.Count > 0 Then
                index = lvProtocolArea.SelectedIndices(0)
                keyiID = lvProtocolArea.SelectedItems(0).Text

                ' The last row has no neighbour below, so the handler leaves without changes.
                If index = lvProtocolArea.Items.Count - 1 Then
                    Exit Sub 'cannot move down selected item is last in list
                End If

                Dim Seq As Integer = lvProtocolArea.Items(index + 1).Text
                Dim SeqTmp As Integer = lvProtocolArea.Items(index).SubItems(3).Text
                Dim NewSeqTmp As Integer = lvProtocolArea.Items(index + 1).SubItems(3).Text

                Try
                    ' Same swap as the up button but with the row below, so the selected area
                    ' takes the next sequence value and drops one row on reload.
                    Dim sql As String = "update treatment_area set seq_no_activity = " & NewSeqTmp.ToString & " where treatment_area_id = " & keyiID.ToString
                    dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

                    sql = "update treatment_area set seq_no_activity = " & SeqTmp.ToString & " where treatment_area_id = " & Seq.ToString
                    dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                Catch sqle As Exception
                    GlobalErrorHandler(sqle)
                End Try

                Me.Populate()
                lvProtocolArea.Focus()
                lvProtocolArea.Items(index + 1).Selected = True
            End If
        End If

    End Sub

    'brings up the form for mapping exercises to the selected protocol area

    Private Sub pbMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMapping.Click

		' Nothing opens unless a row is selected.
		If lvProtocolArea.SelectedItems.Count = 0 Then
			Exit Sub
		End If

		' The form receives the area's id from the item text and its name from the area column.
		Dim xm As New ExerciseAreaMapping(CInt(lvProtocolArea.SelectedItems(0).Text), lvProtocolArea.SelectedItems(0).SubItems(1).Text)

		CenterMdiWindow(xm)

		' Show opens the form modelessly, so this list stays usable while the mapping form is
		' open.
		xm.Show()
	End Sub

	Public Sub New()
		MyBase.New()
		bInitialized = False
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
		Populate()

        ' The first row is selected so that the mapping button and double-click work straight
        ' away.
        If lvProtocolArea.Items.Count > 0 Then
            lvProtocolArea.Focus()
            lvProtocolArea.Items(0).Selected = True
            lvProtocolArea.Select()
        End If
        ' The move buttons start disabled; only ticking the sequencing box enables them.
        btnDown.Enabled = False
        btnUp.Enabled = False

        bInitialized = True
    End Sub

End Class
