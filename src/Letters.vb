' Shows the rows of the letters table in a list view, ordered by sequence_no, and lets the user
' add, edit, reorder and delete them. Populate is the one reload path. The constructor, the move
' handlers and the delete handler call it directly, and each LettersEdit form opened here has its
' Populate event wired to it, so saving there refreshes this list. Each list item holds letter_id
' as its text, with description and sequence_no as subitems, and the other handlers read values
' back from those positions.
Imports melralin.solutions
Imports System.Data.SqlClient


Public Class Letters
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' The list is filled first so that a row exists to select. The last row, which has the
        ' highest sequence_no, gets the selection.
        Me.Populate()
        If Me.lvLetters.Items.Count > 0 Then
            Me.lvLetters.Focus()
            Me.lvLetters.Items(Me.lvLetters.Items.Count - 1).Selected = True
            Me.lvLetters.Select()
        End If
        ' The Delete Letter context-menu entry is added only when the list allows deletion, so
        ' DeleteLetter can only be reached through that menu.
        If Me.lvLetters.ZAllowDelete Then
            Me.lvLetters.ZMyContextMenu.MenuItems.Add("Delete Letter", AddressOf Me.DeleteLetter)
        End If
    End Sub

    ''' <summary>
    ''' Clears the list and rebuilds it from the database. Item positions are 0 for letter_id, 1 for
    ''' description and 2 for sequence_no, and the edit, move and delete handlers depend on that
    ''' layout.
    ''' </summary>
    Public Sub Populate()
        Me.lvLetters.Items.Clear()
        ' "order by 3" sorts on the third selected column, sequence_no, so a row's list index
        ' follows its sequence. The move handlers rely on this to treat the adjacent list item as
        ' the adjacent sequence.
        Dim SQL As String = "select letter_id, description, sequence_no from letters order by 3"
        Dim dr As SqlDataReader = swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, SQL)
        ' The Finally closes the reader even when a conversion inside the loop throws.
        Try
        Do While dr.Read()
            Dim lvi As New ListViewItem(CStr(dr("letter_id")))
            lvi.SubItems.Add(dr("description"))
            lvi.SubItems.Add(CStr(dr("sequence_no")))
            Me.lvLetters.AddRow(lvi)
        Loop
        Finally
            dr.Close()
        End Try
    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' A new LettersEdit is given id 0. Its Populate event is routed to this list's Populate so
        ' the list reloads when that form raises it.
        Dim nle As LettersEdit = New LettersEdit(0)
        AddHandler nle.Populate, AddressOf Me.Populate
        globals.swglobals.CenterMdiWindow(nle)
        nle.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If Me.lvLetters.SelectedItems.Count > 0 Then
            ' SubItems(0) is the item's own text, which is the letter_id.
            Dim letterID As Integer = CInt(Me.lvLetters.Items(Me.lvLetters.SelectedIndices(0)).SubItems(0).Text)
            Dim f As LettersEdit = New LettersEdit(letterID)
            globals.swglobals.CenterMdiWindow(f)
            AddHandler f.Populate, AddressOf Me.Populate
            f.Show()
        Else
            MessageBox.Show("Please select a row before pressing Edit")
        End If
    End Sub

    Private Sub lvLetters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLetters.DoubleClick
        Me.pbEdit.PerformClick()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        If Me.lvLetters.Items.Count > 0 Then
            If Me.lvLetters.SelectedItems.Count > 0 Then
                Dim currIndex As Integer = Me.lvLetters.SelectedIndices(0)
                Dim currCPID As Integer = CInt(Me.lvLetters.SelectedItems(0).Text)

                ' The top row has no predecessor, so there is nothing to swap.
                If currIndex = 0 Then
                    Exit Sub
                End If
                Dim prevCPID As Integer = CInt(Me.lvLetters.Items(currIndex - 1).Text)
                Dim currSeq As Integer = CInt(Me.lvLetters.Items(currIndex).SubItems(2).Text)
                Dim prevSeq As Integer = CInt(Me.lvLetters.Items(currIndex - 1).SubItems(2).Text)

                Try
                    Dim SQL As String

                    ' The two rows trade sequence_no values. For example, if the selected row at
                    ' index 2 has 30 and the row at index 1 has 20, the selected row gets 20 and
                    ' the other gets 30.
                    SQL = "update letters set sequence_no = " & prevSeq.ToString() & " where letter_id = " & currCPID.ToString()
                    swdbHelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, SQL)

                    SQL = "update letters set sequence_no = " & currSeq.ToString() & " where letter_id = " & prevCPID.ToString()
                    swdbHelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, SQL)
                Catch ex As Exception
                    globals.swglobals.GlobalErrorHandler(ex)
                End Try
                ' The reload runs after the swap whether or not the updates raised an error. After
                ' a successful swap, the moved row sits one place up, which is why currIndex - 1
                ' is selected.
                Me.Populate()
                Me.lvLetters.Focus()
                Me.lvLetters.Items(currIndex - 1).Selected = True
            End If
        End If
    End Sub

    Private Sub BtnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        If Me.lvLetters.Items.Count > 0 Then
            If Me.lvLetters.SelectedItems.Count > 0 Then
                Dim currIndex As Integer = Me.lvLetters.SelectedIndices(0)
                Dim currCPID As Integer = CInt(Me.lvLetters.SelectedItems(0).Text)

                ' The bottom row has no successor, so it cannot move down.
                If currIndex = Me.lvLetters.Items.Count - 1 Then
                    Exit Sub
                End If
                Dim nextCPID As Integer = CInt(Me.lvLetters.Items(currIndex + 1).Text)
                Dim currSeq As Integer = CInt(Me.lvLetters.Items(currIndex).SubItems(2).Text)
                Dim nextSeq As Integer = CInt(Me.lvLetters.Items(currIndex + 1).SubItems(2).Text)

                Try
                    Dim SQL As String

                    ' This mirrors the move up. If the selected row has 20 and the next row has
                    ' 30, the selected row takes 30 and reloads at currIndex + 1.
                    SQL = "update letters set sequence_no = " & nextSeq.ToString() & " where letter_id = " & currCPID.ToString()
                    swdbHelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, SQL)

                    SQL = "update letters set sequence_no = " & currSeq.ToString() & " where letter_id = " & nextCPID.ToString()
                    swdbHelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, SQL)
                Catch ex As Exception
                    globals.swglobals.GlobalErrorHandler(ex)
                End Try
                Me.Populate()
                Me.lvLetters.Focus()
                Me.lvLetters.Items(currIndex + 1).Selected = True
            End If
        End If
    End Sub

    Private Sub DeleteLetter(ByVal sender As Object, ByVal e As EventArgs)
        ' Exactly one selected row is required. Two Yes answers are needed before the row is
        ' deleted and the list reloaded.
        If Me.lvLetters.SelectedItems.Count = 1 Then
            If MessageBox.Show("Are you sure you wish to delete the selected Letter?", "Confirm Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                If MessageBox.Show("Are you really sure you wish to delete the selected Letter?  This will remove the Letter from the system.", "Confirm Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    Dim SQL As String = "delete from letters where letter_id = " & CInt(Me.lvLetters.Items(Me.lvLetters.SelectedIndices(0)).SubItems(0).Text).ToString()
                    swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, SQL)
                    Me.Populate()
                End If
            End If
        Else
            MessageBox.Show("Please select a row before trying to Delete a phrase.")
        End If
    End Sub
End Class
