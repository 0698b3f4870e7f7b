' Maintains the ordered list of field descriptions stored in label_options_mapping for one label
' option of one label. The two keys come in through the constructor and limit every query and
' write. LoadComplete fills the Selected list from the database and the Available list from a
' fixed set of names. Select appends each highlighted entry at the end of the sequence, Unselect
' deletes rows and closes the gap in seq_no, and Up and Down swap seq_no with the neighbouring
' row. Each of these handlers then rereads the Selected list, so its order always follows seq_no
' in the database.
Imports melralin.solutions.swdbhelper
Imports System.Data.SqlClient
Imports melralin.solutions.swWindowControls
Imports melralin.solutions.globals

Public Class LabelOptionsMapping

    ''' <summary>
    ''' Both keys are set once in the constructor and are added to the WHERE clause or VALUES list
    ''' of every statement the form runs.
    ''' </summary>
    Dim _labelId As Integer
    Dim _labelOptionId As Integer
    ''' <summary>
    ''' The option id comes first and the label id second. psDescription is only shown in
    ''' txtDescription and is not used in any query.
    ''' </summary>
    Public Sub New(ByVal pnlabelOptionId As Integer, ByVal pnLabelId As Integer, ByVal psDescription As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        txtDescription.Text = psDescription
        _labelId = pnLabelId

        'Add any initialization after the InitializeComponent() call

        _labelOptionId = pnlabelOptionId


    End Sub

    ''' <summary>
    ''' Fills both lists, then turns on multi-select so Select and Unselect can act on several rows
    ''' in one click.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        PopulateSelected()
        PopulateAvailable()
        lvAvailable.MultiSelect = True
        lvSelected.MultiSelect = True
        Return False
    End Function


    ''' <summary>
    ''' Columns land in the list in a fixed order: label_mapping_id as the item text, then label_id,
    ''' description and seq_no. Unselect reads SubItems(0) and SubItems(3) by position, and Up and
    ''' Down read Text and SubItems(3), so changing the column order here breaks them. Ordering by
    ''' seq_no makes a row's list index follow its sequence, which Up and Down rely on.
    ''' </summary>
    Public Sub PopulateSelected()
        lvSelected.Items.Clear()
        Dim drSelected As SqlDataReader
        Dim lvi As ListViewItem
        Dim strSelected As String

        strSelected = "select label_mapping_id, label_id, description, seq_no from label_options_mapping a where a.label_id = " & _labelId.ToString & _
        " and a.label_option_id = " & _labelOptionId.ToString & " order by seq_no"
        ' The Finally closes the reader even when a row fails to convert. CStr on a DBNull in the
        ' first three columns would throw, while seq_no goes through intNullToEmpty first.
        drSelected = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strSelected)
        Try
        While drSelected.Read

            lvi = New ListViewItem(CStr(drSelected(0)))
            lvi.SubItems.Add(CStr(drSelected(1)))
            lvi.SubItems.Add(CStr(drSelected(2)))
            lvi.SubItems.Add(CStr(swglobals.intNullToEmpty(drSelected(3))))
            lvSelected.AddRow(lvi)
        End While

        Finally
            drSelected.Close()
        End Try


    End Sub
    ''' <summary>
    ''' The available names are hard-coded rather than read from a table, and names already selected
    ''' are not filtered out, so one name can be added more than once. Each item holds the option id
    ''' as its text, the label id, and the name at SubItems(2), which SelectLabelOptions reads when
    ''' inserting.
    ''' </summary>
    Public Sub PopulateAvailable()
        Dim drAvailable As SqlDataReader
        Dim alItems As New ArrayList
        ' SuspendLayout and BeginUpdate stop the list from redrawing while it is cleared and
        ' refilled. The matching EndUpdate and ResumeLayout follow the AddRange at the end.
        lvAvailable.SuspendLayout()
        lvAvailable.BeginUpdate()


        lvAvailable.Items.Clear()

        Dim lvi As New ListViewItem(New String() {_labelOptionId, _labelId, "First Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Last Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "First Last Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Last Name, First Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Address"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "City, State, Zip"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "DOB"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Sex"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Patient Phone1"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Patient Phone2"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Patient Mobile1"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Status"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Patient ID"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Patient No"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "External Patient ID"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Current Date"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Create Date"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Case Description"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Case Type"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Accident Date"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Insurance"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Policy Number"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Title"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Company Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Last Name, Credentials"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "First Last Name, Credentials"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Last Name, Credentials, First Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Office Name"})
        alItems.Add(lvi)
        lvi = New ListViewItem(New String() {_labelOptionId, _labelId, "Office Phone1"})
        alItems.Add(lvi)
        ' ToArray with GetType(ListViewItem) returns a typed array, which AddRange needs in order
        ' to add all items in one call.
        lvAvailable.Items.AddRange(CType(alItems.ToArray(GetType(ListViewItem)), System.Windows.Forms.ListViewItem()))
        lvAvailable.EndUpdate()
        lvAvailable.ResumeLayout()

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectLabelOptions()
    End Sub

    ''' <summary>
    ''' For each highlighted available item, this reads the current max seq_no for this label and
    ''' option, takes the next number, gets a new key from swglobals.GetKey, and inserts the row.
    ''' For example, existing rows numbered 1, 2 and 3 give the new row 4. With several items
    ''' selected, the max is read again on each pass, so the items get consecutive numbers.
    ''' </summary>
    Private Sub SelectLabelOptions()
        Try
            Dim lvi As ListViewItem
            For Each lvi In lvAvailable.SelectedItems
                Dim strSeq As String
                Dim drSeq As SqlDataReader
                Dim intSeqNo As Integer
                strSeq = "Select max(seq_no) from label_options_mapping where" & _
                " label_option_id = " & _labelOptionId.ToString & " and label_id = " & _labelId.ToString
                drSeq = dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, strSeq)
                ' MAX over no matching rows still returns one row holding NULL, so the first
                ' insert for a label and option reaches this branch and takes the path to 1.
                If drSeq.Read Then
                    intSeqNo = swglobals.intNullToEmpty(drSeq(0))
                    'Handle different data types
                    'If blank put 1, otherwise add 1 to the max sequence number 
                    If intSeqNo = 0 Or intSeqNo = 0 Then
                        intSeqNo = 1
                    Else
                        intSeqNo = intSeqNo + 1
                    End If
                Else
                    ' Reached only if the query returns no row at all. The sequence then starts at
                    ' 1.
                    intSeqNo = 1
                End If

                ' The reader is closed on each pass, before the insert, so one reader is not left
                ' open per selected item.
                drSeq.Close()
                'Primary Key for label_options_mapping has the same format as the other tables in the system
                'becuase the mapping could be moved in the future to a different table
                Dim labelMappingId As Integer = swglobals.GetKey("label_options_mapping", "label_mapping_id")
                ' Single quotes in the name are doubled so the SQL literal stays intact. For
                ' example, O'Brien becomes O''Brien.
                strSeq = "Insert into label_options_mapping(label_mapping_id, label_option_id, label_id, description," & _
                " seq_no) values (" & labelMappingId.ToString & ", " & _labelOptionId.ToString & _
                ", " & _labelId.ToString & ", " & _
                "'" & lvi.SubItems(2).Text.Replace("'", "''") & "', " & intSeqNo.ToString & ")"
                dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strSeq)
            Next
        Catch ex As Exception
            ' An exception stops the loop. Rows inserted on earlier passes stay, and both lists
            ' are still refreshed below.
            MessageBox.Show(ex.Message)
        End Try
        PopulateSelected()
        PopulateAvailable()
    End Sub

    ''' <summary>
    ''' Selected rows are processed from the last index back to the first. Each pass deletes one row
    ''' by its label_mapping_id, then moves every higher seq_no down by one. Going from the bottom
    ''' up keeps the displayed seq_no of the rows not yet processed equal to their database values,
    ''' because only rows above the deleted one shift. For example, with rows 1 to 5 and rows 2 and
    ''' 4 selected: removing 4 turns 5 into 4, then removing 2 turns 3 and 4 into 2 and 3, which
    ''' leaves 1, 2, 3.
    ''' </summary>
    Private Sub btnUnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnSelect.Click
        Try
            If lvSelected.SelectedIndices.Count > 0 Then

                For intCount As Int16 = CType(lvSelected.SelectedIndices.Count - 1, Int16) To 0 Step -1
                    Dim strDelete As String
                    strDelete = "delete from label_options_mapping where label_mapping_id = " & lvSelected.Items(lvSelected.SelectedIndices.Item(intCount)).SubItems(0).Text & _
                    " and label_option_id = " & _labelOptionId.ToString & " and label_id = " & _labelId.ToString
                    dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strDelete)
                    strDelete = "update label_options_mapping set seq_no = seq_no - 1 where seq_no > " & lvSelected.Items(lvSelected.SelectedIndices(intCount)).SubItems(3).Text & " and label_option_id = " & _labelOptionId.ToString & _
                    " and label_id = " & _labelId.ToString
                    dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strDelete)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        PopulateSelected()
        PopulateAvailable()
    End Sub

    ''' <summary>
    ''' Only the first selected row moves. Its seq_no is swapped with the seq_no of the row directly
    ''' above, using two updates keyed by label_mapping_id. For example, row A at index 2 with seq 3
    ''' and row B at index 1 with seq 2 end with A at 2 and B at 3.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        If lvSelected.Items.Count > 0 Then
            If lvSelected.SelectedItems.Count > 0 Then
                Dim intLabelOptionsMappingId As Integer
                Dim intLocation As Integer = lvSelected.SelectedIndices.Item(0)
                intLabelOptionsMappingId = CType(lvSelected.SelectedItems.Item(0).Text, Integer)

                ' The top row has nothing above it to swap with.
                If intLocation = 0 Then Exit Sub
                Dim intPreviousLabelOptionsMappingId As Integer = CType(lvSelected.Items.Item(intLocation - 1).Text, Integer)
                Dim intLabelOptionsMappingSeqNo As Integer = CType(lvSelected.Items.Item(intLocation).SubItems(3).Text, Integer)
                Dim intPreviousLabelOptionsMappingSeqNo As Integer = CType(lvSelected.Items.Item(intLocation - 1).SubItems(3).Text, Integer)
                Dim strUpdate As String
                Try
                    strUpdate = "update label_options_mapping set seq_no = " & intPreviousLabelOptionsMappingSeqNo.ToString & " where label_mapping_id = " & intLabelOptionsMappingId.ToString & _
                    " and label_id = " & _labelId.ToString & _
                    " and label_option_id = " & _labelOptionId.ToString & ""
                    dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strUpdate)
                    strUpdate = "update label_options_mapping set seq_no = " & intLabelOptionsMappingSeqNo.ToString & " where label_mapping_id = " & intPreviousLabelOptionsMappingId.ToString & _
                            " and label_id = " & _labelId.ToString & _
                            " and label_option_id = " & _labelOptionId.ToString & ""
                    dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strUpdate)
                Catch ex As Exception
                    ' Errors here go to GlobalErrorHandler rather than a message box. The list is
                    ' refreshed either way.
                    globals.swglobals.GlobalErrorHandler(ex)
                End Try
                'Populate the Mapping grid
                PopulateSelected()
                ' After the refresh, the row is selected at its new index, so repeated clicks keep
                ' moving the same entry.
                lvSelected.Focus()
                'Set the position the row we just moved.
                lvSelected.Items.Item(intLocation - 1).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors btnUp_Click toward the end of the list. Here the intPrevious variables hold the row
    ''' at intLocation + 1.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If lvSelected.Items.Count > 0 Then
            If lvSelected.SelectedItems.Count > 0 Then
                Dim intLabelOptionsMappingId As Integer
                Dim intLocation As Integer = lvSelected.SelectedIndices.Item(0)
                intLabelOptionsMappingId = CType(lvSelected.SelectedItems.Item(0).Text, Integer)

                ' The last row has nothing below it to swap with.
                If intLocation = lvSelected.Items.Count - 1 Then Exit Sub
                Dim intPreviousLabelOptionsMappingId As Integer = CType(lvSelected.Items.Item(intLocation + 1).Text, Integer)
                Dim intLabelOptionsMappingSeqNo As Integer = CType(lvSelected.Items.Item(intLocation).SubItems(3).Text, Integer)
                Dim intPreviousLabelOptionsMappingSeqNo As Integer = CType(lvSelected.Items.Item(intLocation + 1).SubItems(3).Text, Integer)
                Dim strUpdate As String
                Try
                    strUpdate = "update label_options_mapping set seq_no = " & intPreviousLabelOptionsMappingSeqNo.ToString & " where label_mapping_id = " & intLabelOptionsMappingId.ToString & _
                       " and label_id = " & _labelId.ToString & _
                        " and label_option_id = " & _labelOptionId.ToString & ""
                    dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strUpdate)
                    strUpdate = "update label_options_mapping set seq_no = " & intLabelOptionsMappingSeqNo.ToString & " where label_mapping_id = " & intPreviousLabelOptionsMappingId.ToString & _
                       " and label_id = " & _labelId.ToString & _
                        " and label_option_id = " & _labelOptionId.ToString & ""
                    dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, strUpdate)
                Catch ex As Exception
                    globals.swglobals.GlobalErrorHandler(ex)
                End Try
                'Populate the Mapping grid
                PopulateSelected()
                ' After the refresh, the row at intLocation + 1 is selected, so the moved entry
                ' stays selected for the next click.
                lvSelected.Focus()
                'Set the position the row we just moved.
                lvSelected.Items.Item(intLocation + 1).Selected = True
            End If
        End If
    End Sub
End Class
