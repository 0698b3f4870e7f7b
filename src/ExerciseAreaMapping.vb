' Maintains the list of exercises mapped to one treatment area and their display order. lvSelected
' shows the mapped exercises ordered by sequence_no, and lvAvailable shows the unmapped ones
' sorted by description. The select, unselect, up and down buttons each write straight to
' exercises_area_mapping through gDBConnection1 and then reload the lists, so what the lists show
' always comes back from the stored rows. Every query is limited to _TreatmentAreaId, which the
' constructor sets.
Imports System.Data.SqlClient
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports Melralin.Solutions.globals.swglobals
Public Class ExerciseAreaMapping
    ''' <summary>
    ''' Treatment area whose mappings are read and changed; it is concatenated into every SQL
    ''' statement on this form.
    ''' </summary>
    Dim _TreatmentAreaId As Integer
    Dim _mainTable As String
    Dim _catType As String
    Dim _mainCodeColumn As String
    Dim _altCodeColumn As String
    Dim _mainIdColumn As String

    ''' <summary>
    ''' Shows Description in txtCategory and keeps the area id for the queries; the lists are filled
    ''' later, in LoadComplete.
    ''' </summary>
    Public Sub New(TreatmentAreaId As Integer, Description As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.txtCategory.Text = Description
        _TreatmentAreaId = TreatmentAreaId

    End Sub

    ''' <summary>
    ''' Fills both lists, then enables multi-select so btnSelect and btnUnSelect can act on several
    ''' rows at once.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        PopulateSelected()
        PopulateAvailable()

        Me.lvAvailable.MultiSelect = True
        Me.lvSelected.MultiSelect = True

    End Function

    Public Sub PopulateSelected()

        Dim strSQL As String
        Dim lvwtm As ListViewItem
        Dim reader As SqlDataReader

        Me.lvSelected.Items.Clear()
        ' The column order is relied on elsewhere: item Text is exercise_id, SubItems(1) is
        ' description and SubItems(2) is sequence_no, which the unselect and move handlers read
        ' back.
        strSQL = "select a.exercise_id, description, sequence_no from exercises_area_mapping a, exercises b" & _
                 " where a.treatment_area_id = " & _TreatmentAreaId.ToString() & _
                 " and a.exercise_id = b.exercise_id order by sequence_no"
        reader = ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
        ' Finally closes the reader even if converting a row throws.
        Try

        While reader.Read
            lvwtm = New ListViewItem(CStr(reader(0)))
            lvwtm.SubItems.Add(CStr(reader(1)))
            lvwtm.SubItems.Add(CStr(intNullToEmpty(reader(2))))
            Me.lvSelected.AddRow(lvwtm)
        End While
        Finally
            reader.Close()
        End Try

    End Sub

    Public Sub PopulateAvailable()

        Dim strSQL As String
        Dim lvwtm As ListViewItem
        Dim reader As SqlDataReader

        Me.lvAvailable.Items.Clear()
        strSQL = "select exercise_id, description from exercises a "
        ' NOT EXISTS drops exercises already mapped to this area, so an exercise appears in only
        ' one of the two lists.
        strSQL &= " where not exists (select * from exercises_area_mapping b where b.exercise_id = a.exercise_id and treatment_area_id = " & _TreatmentAreaId.ToString() & ") "
        ' Orders by the second selected column, the description.
        strSQL &= " order by 2"


        reader = ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
        Try

        While reader.Read
            lvwtm = New ListViewItem(CStr(reader(0)))
            lvwtm.SubItems.Add(CStr(reader(1)))
            Me.lvAvailable.AddRow(lvwtm)
        End While
        Finally
            reader.Close()
        End Try

    End Sub

    Private Sub SelectCategories()
        Dim reader As SqlDataReader
        Dim lvwtm As ListViewItem
        Dim sequence_no As Integer
        Dim strSQL As String

        Try
            ' Each selected exercise gets its own insert, numbered after the current last entry.
            For Each lvwtm In Me.lvAvailable.SelectedItems
                ' The maximum is read again on every pass so each insert sees the previous one;
                ' with a max of 3, two selected items get 4 and then 5.
                strSQL = "Select max(sequence_no) from exercises_area_mapping where treatment_area_id = " & _TreatmentAreaId.ToString()
                reader = ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
                If reader.Read Then
                    sequence_no = intNullToEmpty(reader(0))
                    ' A result that converts to 0 equals Nothing, the Integer default, so
                    ' numbering starts at 1; any other value is incremented.
                    If sequence_no = Nothing Or sequence_no = Nothing Then
                        sequence_no = 1
                    Else
                        sequence_no += 1
                    End If
                Else
                    sequence_no = 1
                End If
                reader.Close()
                ' CInt on the item text means only a number is placed in the statement; create_dt
                ' comes from dbo.offsetdate applied to gTimeOffset.
                strSQL = "Insert into exercises_area_mapping(treatment_area_id, exercise_id, sequence_no, create_dt) values (" & _TreatmentAreaId.ToString() & "," & CInt(lvwtm.SubItems(0).Text).ToString() & ", " & sequence_no.ToString() & ", dbo.offsetdate(" & gTimeOffset.ToString() & "))"
                ExecuteNonQuery(gDBConnection1, CommandType.Text, strSQL)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reloads both lists so moved items change sides and new sequence numbers are shown.
        PopulateSelected()
        PopulateAvailable()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectCategories()
    End Sub

    Private Sub btnUnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnSelect.Click
        Dim reader As SqlDataReader
        Dim lvwtm As ListViewItem

        Dim strSQL As String
        Dim counter As Int16

        Try
            If Me.lvSelected.SelectedIndices.Count > 0 Then

                ' Walks the selection from the last index back. The list is ordered by sequence,
                ' so each shift only lowers rows that were already deleted or were never selected,
                ' and the sequence numbers read from earlier rows stay valid. Example: with 1 to 5
                ' and rows 2 and 4 selected, deleting 4 turns 5 into 4, then deleting 2 turns 3
                ' and 4 into 2 and 3, which leaves 1, 2, 3.
                For counter = CType(Me.lvSelected.SelectedIndices.Count - 1, Int16) To 0 Step -1

                    'delete record
                    strSQL = "delete from exercises_area_mapping where exercise_id = " & _
                             CInt(Me.lvSelected.Items.Item(Me.lvSelected.SelectedIndices.Item(counter)).SubItems(0).Text).ToString() & _
                             " and treatment_area_id = " & _TreatmentAreaId.ToString()
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, strSQL)
                    'update sequences
                    strSQL = "update exercises_area_mapping set sequence_no = sequence_no - 1 where sequence_no > " & _
                              CInt(Me.lvSelected.Items.Item(Me.lvSelected.SelectedIndices.Item(counter)).SubItems(2).Text).ToString() & _
                              " and treatment_area_id = " & _TreatmentAreaId.ToString()
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, strSQL)

                Next

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        PopulateSelected()
        PopulateAvailable()
    End Sub

    ''' <summary>
    ''' Moves only the first selected row up one place by swapping its sequence number with the row
    ''' above it.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        'exit if the list is empty
        If Me.lvSelected.Items.Count <= 0 Then Exit Sub
        Dim intCurrentSelectedID As Integer
        Dim intCurrentRowIndex As Integer
        Dim intBeforeSelectedID As Integer
        Dim intNewSequenceNumber As Integer
        Dim intBeforeSequenceNumber As Integer
        If Me.lvSelected.SelectedItems.Count > 0 Then
            'get selected unique id
            intCurrentRowIndex = Me.lvSelected.SelectedIndices(0)
            intCurrentSelectedID = CInt(Me.lvSelected.SelectedItems(0).Text)
            'exit if this is already the first item
            If intCurrentRowIndex = 0 Then Exit Sub
            'set the before then swap sequence numbers
            intBeforeSelectedID = CInt(Me.lvSelected.Items.Item(intCurrentRowIndex - 1).Text)
            intNewSequenceNumber = CInt(Me.lvSelected.Items.Item(intCurrentRowIndex).SubItems(2).Text)
            intBeforeSequenceNumber = CInt(Me.lvSelected.Items.Item(intCurrentRowIndex - 1).SubItems(2).Text)

            'save to database
            Dim commandText As String
            Try

                ' Example: the selected row has sequence 3 and the row above has 2, so the
                ' selected row is set to 2 here and the neighbour to 3 in the next statement.
                commandText = "update exercises_area_mapping set sequence_no = " & intBeforeSequenceNumber.ToString() & " where exercise_id = " & intCurrentSelectedID.ToString() & " and treatment_area_id = " & _TreatmentAreaId.ToString()
                ExecuteNonQuery(gDBConnection1, CommandType.Text, commandText)

                commandText = "update exercises_area_mapping set sequence_no = " & intNewSequenceNumber.ToString() & " where exercise_id = " & intBeforeSelectedID.ToString() & " and treatment_area_id = " & _TreatmentAreaId.ToString()
                ExecuteNonQuery(gDBConnection1, CommandType.Text, commandText)
            Catch ex As Exception
                ' Errors go to GlobalErrorHandler, and the list is reloaded either way.
                GlobalErrorHandler(ex)
            End Try

            'populate
            PopulateSelected()
            Me.lvSelected.Focus()
            'reselect
            Me.lvSelected.Items.Item(intCurrentRowIndex - 1).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnUp_Click: swaps the first selected row's sequence number with the row below it.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        'exit if the list is empty
        If Me.lvSelected.Items.Count <= 0 Then Exit Sub
        Dim intCurrentSelectedID As Integer
        Dim intCurrentRowIndex As Integer
        Dim intAfterSelectedID As Integer
        Dim intNewSequenceNumber As Integer
        Dim intAfterSequenceNumber As Integer
        If Me.lvSelected.SelectedItems.Count > 0 Then
            'get selected unique id
            intCurrentRowIndex = Me.lvSelected.SelectedIndices(0)
            intCurrentSelectedID = CInt(Me.lvSelected.SelectedItems(0).Text)
            'exit if this is already the last item
            If intCurrentRowIndex = Me.lvSelected.Items.Count - 1 Then Exit Sub
            'set the after then swap sequence numbers
            intAfterSelectedID = CInt(Me.lvSelected.Items.Item(intCurrentRowIndex + 1).Text)
            intNewSequenceNumber = CInt(Me.lvSelected.Items.Item(intCurrentRowIndex).SubItems(2).Text)
            intAfterSequenceNumber = CInt(Me.lvSelected.Items.Item(intCurrentRowIndex + 1).SubItems(2).Text)

            'save to database
            Dim commandText As String
            Try
                ' Example: the selected row has sequence 2 and the row below has 3, so the
                ' selected row gets 3 and the neighbour gets 2.
                commandText = "update exercises_area_mapping set sequence_no = " & intAfterSequenceNumber.ToString() & " where exercise_id = " & intCurrentSelectedID.ToString() & " and treatment_area_id = " & _TreatmentAreaId.ToString()
                ExecuteNonQuery(gDBConnection1, CommandType.Text, commandText)

                commandText = "update exercises_area_mapping set sequence_no = " & intNewSequenceNumber.ToString() & " where exercise_id = " & intAfterSelectedID.ToString() & " and treatment_area_id = " & _TreatmentAreaId.ToString()
                ExecuteNonQuery(gDBConnection1, CommandType.Text, commandText)
            Catch ex As Exception
                ' Failures are reported through GlobalErrorHandler, and the reload below still
                ' runs.
                GlobalErrorHandler(ex)
            End Try

            'populate
            PopulateSelected()
            Me.lvSelected.Focus()
            'reselect
            Me.lvSelected.Items.Item(intCurrentRowIndex + 1).Selected = True
        End If
    End Sub
End Class
