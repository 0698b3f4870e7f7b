' Shows every row of the exercises table in a list view, sorted by description, and opens editor
' windows from it. Populate clears and refills the list; it runs at construction and again
' whenever an ExercisesEdit window opened from the New or Edit button raises its Populate event,
' since both handlers subscribe to it. Double-clicking a row goes through the Edit button. The up
' and down handlers exchange seq_no values between the selected row and its neighbour in the
' database, then call Populate and reselect a row by index.
Imports Melralin.Solutions.swWindowControls
Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals
Imports System.Data.SqlClient


Public Class Exercises

    ''' <summary>
    ''' The list is filled before anything else so that, when at least one exercise exists, the
    ''' first row can be selected and focused; with an empty table nothing is selected.
    ''' </summary>
    Public Sub New()
		MyBase.New()

		InitializeComponent()
        Populate()
        If (lvExercises.Items.Count > 0) Then
            lvExercises.Focus()
            lvExercises.Items.Item(0).Selected = True
            lvExercises.Select()
        End If
	End Sub

    ''' <summary>
    ''' Public so the editor windows' Populate event can be bound to it. Columns end up as id (item
    ''' text), description, units and status, so SubItems(0) holds the exercise_id and SubItems(3)
    ''' the status.
    ''' </summary>
    Public Sub Populate()
        'fill the list with all the exercises
        Dim sSQL As String
        Dim lvi As ListViewItem
        Dim oDR As SqlClient.SqlDataReader
        lvExercises.Items.Clear()
        sSQL = "select exercise_id, description, status, units " & _
                "from exercises " & _
                "order by description"
        oDR = ExecuteReader(gDBConnection1, CommandType.Text, sSQL)
        While oDR.Read
            ' The id becomes the item text, which the Edit, up and down handlers later parse back
            ' with CInt.
            lvi = New ListViewItem(CStr(oDR("exercise_id")))
            With lvi.SubItems
                .Add(oDR("description"))
                ' Units and status go through sNullToEmpty so a database null still yields a
                ' subitem.
                .Add(sNullToEmpty(oDR("units")))
                .Add(sNullToEmpty(oDR("status")))
            End With
            lvExercises.AddRow(lvi)
        End While
        ' The reader is closed after the last row so the shared gDBConnection1 is not left with an
        ' open reader.
        oDR.Close()
    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim oExerciseEdit As ExercisesEdit
        ' Passing 0 in place of an exercise id is what distinguishes the New case from Edit;
        ' subscribing to the editor's Populate event lets it refresh this list.
        oExerciseEdit = New ExercisesEdit(0)
        AddHandler oExerciseEdit.Populate, AddressOf Populate
        CenterMdiWindow(oExerciseEdit)
        oExerciseEdit.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim frm As ExercisesEdit
        If lvExercises.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If
        ' Only the first selected row is used; its first column, the exercise_id, is converted
        ' with CInt and handed to the editor.
        frm = New ExercisesEdit(CInt(lvExercises.Items(lvExercises.SelectedIndices(0)).SubItems(0).Text))
        CenterMdiWindow(frm)
        AddHandler frm.Populate, AddressOf Populate
        frm.Show()

    End Sub

    Private Sub lvExercises_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExercises.DoubleClick
        ' Reusing the Edit button keeps the selection check and editor setup in one place.
        pbEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Moves the selected row up by swapping values with the row above; row 0 has nothing above it
    ''' and is left alone. Example: selected row at index 4 with fourth-column value 7, row 3 with
    ''' value 5: the selected exercise gets seq_no 5 and the row above gets 7.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'need to change the sequence numbers
        'src   dest
        'items seq  items seq
        'Bb      002   Bb     002
        'Xx      005   Xx     003
        'Yy      003   Yy     005
        '
        'need to increment all the sequence_no =2 to 5
        'need to decrement all the sequence_no in the range from 2 to 3 to =- 3 to 2
        Dim iDexterityID As Integer
        Dim iSrcSeq As Integer
        Dim iDestSeq As Integer
        Dim sSQL As String
        Dim iDestID As Integer
        Dim iNewSeq As Integer
        If lvExercises.Items.Count > 0 Then
            If lvExercises.SelectedItems.Count > 0 Then
                'get the currently selected exercise_id
                iSrcSeq = lvExercises.SelectedIndices(0)
                iDexterityID = CInt(lvExercises.SelectedItems(0).Text)
                'if the first record selected dont do anything
                If iSrcSeq = 0 Then
                    Exit Sub
                Else
                    iDestID = CInt(lvExercises.Items(iSrcSeq - 1).Text)
                    iDestSeq = CInt(lvExercises.Items(iSrcSeq).SubItems(3).Text)
                    iNewSeq = CInt(lvExercises.Items(iSrcSeq - 1).SubItems(3).Text)
                    ' The two updates are separate commands; if either throws, the handler reports
                    ' through GlobalErrorHandler and the list is still refreshed.
                    Try
                        sSQL = "update exercises set seq_no = " & iNewSeq.ToString & " where Exercise_id = " & iDexterityID.ToString
                        ExecuteNonQuery(gDBConnection1, CommandType.Text, sSQL)
                        sSQL = "update exercises set seq_no = " & iDestSeq.ToString & " where Exercise_id = " & iDestID.ToString
                        ExecuteNonQuery(gDBConnection1, CommandType.Text, sSQL)
                    Catch ex As Exception
                        GlobalErrorHandler(ex)
                    End Try
                    'refresh the list
                    Me.Populate()
                    lvExercises.Focus()
                    ' Reselection uses the neighbour's old index, counted in the reloaded list's
                    ' order.
                    lvExercises.Items(iSrcSeq - 1).Selected = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the up handler: the last row (index Count - 1) is left alone; otherwise the
    ''' selected row and the one below swap their fourth-column values into seq_no, then index + 1
    ''' is reselected.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'need to change the sequence numbers
        'src   dest
        'items seq  items seq
        'Bb      002   Bb     002
        'Xx      005   Xx     003
        'Yy      003   Yy     005
        '
        'need to increment all the sequence_no =2 to 5
        'need to decrement all the sequence_no in the range from 2 to 3 to =- 3 to 2
        Dim iDexterityID As Integer
        Dim iSrcSeq As Integer
        Dim iDestSeq As Integer
        Dim sSQL As String
        Dim iDestID As Integer
        Dim iNewSeq As Integer
        If lvExercises.Items.Count > 0 Then
            If (lvExercises.SelectedItems.Count > 0) Then
                iSrcSeq = lvExercises.SelectedIndices(0)
                iDexterityID = CInt(lvExercises.SelectedItems(0).Text)
                'if the last record selected dont do anything
                If iSrcSeq = lvExercises.Items.Count - 1 Then
                    Exit Sub
                Else
                    iDestID = CInt(lvExercises.Items(iSrcSeq + 1).Text)
                    iDestSeq = CInt(lvExercises.Items(iSrcSeq).SubItems(3).Text)
                    iNewSeq = CInt(lvExercises.Items(iSrcSeq + 1).SubItems(3).Text)
                    Try
                        sSQL = "update exercises set seq_no = " & iNewSeq.ToString & " where exercise_id = " & iDexterityID.ToString
                        ExecuteNonQuery(gDBConnection1, CommandType.Text, sSQL)
                        sSQL = "update exercises set seq_no = " & iDestSeq.ToString & " where exercise_id = " & iDestID.ToString
                        ExecuteNonQuery(gDBConnection1, CommandType.Text, sSQL)
                    Catch ex As Exception
                        GlobalErrorHandler(ex)
                    End Try
                    'refresh
                    Me.Populate()
                    lvExercises.Focus()
                    lvExercises.Items(iSrcSeq + 1).Selected = True
                End If
            End If
        End If
    End Sub

    Private Sub pbAreas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAreas.Click
        Dim oExerciseAreas As ExerciseAreas
        ' The areas window is opened without subscribing to any event, so changes made there do
        ' not trigger Populate here.
        oExerciseAreas = New ExerciseAreas
        CenterMdiWindow(oExerciseAreas)
        oExerciseAreas.Show()

    End Sub
End Class
