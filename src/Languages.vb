' Shows the language table in a list view ordered by sequence number. From it the user can move a
' row up or down, or open the selected row in an edit form. Populate reloads the list from the
' database; it runs at construction, after each move, and whenever an open edit form raises its
' Populate event. The Up and Down handlers read the language id and sequence number from list view
' columns and swap the sequence numbers of two adjacent rows with two updates. They then reload
' the list and select the moved row at its new position.
Imports System.Data.SqlClient
Public Class Languages
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Loads rows before selection logic runs, so the item count reflects the database; when
        ' rows exist the last one ends up selected.
        Populate()
        If Me.lvLanguages.Items.Count > 0 Then
            Me.lvLanguages.Focus()
            Me.lvLanguages.Items.Item(Me.lvLanguages.Items.Count - 1).Selected = True
            Me.lvLanguages.Select()
        End If

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region 'Windows Form Designer generated code

    Public Sub Populate()
        Dim rdr As SqlDataReader
        Dim lvItem As ListViewItem
        lvLanguages.Items.Clear()
        ' The select order fixes the list view columns: 0 id, 1 description, 2 iso2 code, 3
        ' status, 4 sequence number; the move handlers read columns 0 and 4 by these positions.
        Dim strSQL As String = "select language_id, description, sequence_no, status, iso2_code from language order by sequence_no"
        rdr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, strSQL)
        Try
        Do While rdr.Read
            lvItem = New ListViewItem(rdr("language_id").ToString)
            lvItem.SubItems.Add(rdr("description").ToString)
            lvItem.SubItems.Add(rdr("iso2_code").ToString)
            lvItem.SubItems.Add(rdr("status"))
            lvItem.SubItems.Add(CStr(globals.swglobals.intNullToEmpty(rdr("sequence_no"))))
            lvLanguages.AddRow(lvItem)
        Loop
        Finally
            ' Finally closes the reader even when reading a row throws, so the shared connection
            ' is not left with an open reader.
            rdr.Close()
        End Try
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvLanguages.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If
        ' Column 0 holds language_id, which the edit form receives as an integer.
        Dim f As LanguagesEdit = New LanguagesEdit(CInt(lvLanguages.Items.Item(lvLanguages.SelectedIndices.Item(0)).SubItems(0).Text))
        globals.swglobals.CenterMdiWindow(f)
        ' Lets the edit form trigger a reload of this list.
        AddHandler f.Populate, AddressOf Populate
        f.Show()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        If lvLanguages.Items.Count > 0 Then
            Dim nSearchId As Integer
            Dim nNewIndex As Integer
            Dim nOldIndex As Integer
            Dim nNewSequence As Integer
            Dim nOldSequence As Integer
            Dim mystring As String

            If lvLanguages.SelectedItems.Count > 0 Then
                nNewIndex = lvLanguages.SelectedIndices.Item(0)
                nSearchId = CInt(lvLanguages.SelectedItems.Item(0).Text)
                ' The top row has no row above to swap with.
                If nNewIndex = 0 Then
                    Exit Sub
                End If
                ' Despite its name, this holds the language_id of the row above.
                nOldIndex = CInt(lvLanguages.Items.Item(nNewIndex - 1).Text)
                ' Example: selected row at index 2 has sequence 20 and the row above has 10; the
                ' selected row is written 10 and the row above 20.
                nOldSequence = CInt(lvLanguages.Items.Item(nNewIndex).SubItems(4).Text)
                nNewSequence = CInt(lvLanguages.Items.Item(nNewIndex - 1).SubItems(4).Text)
                Try
                    mystring = "update language set sequence_no = " + nNewSequence.ToString + " where language_id = " + nSearchId.ToString
                    melralin.solutions.swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, mystring)
                    mystring = "update language set sequence_no = " + nOldSequence.ToString + " where language_id = " + nOldIndex.ToString
                    melralin.solutions.swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, mystring)
                Catch ex As Exception
                    ' Errors go to the global handler and the list is still reloaded below.
                    globals.swglobals.GlobalErrorHandler(ex)
                End Try
                Populate()
                Me.lvLanguages.Focus()
                ' After reloading in sequence order, the moved row sits one position higher.
                Me.lvLanguages.Items.Item(nNewIndex - 1).Selected = True
            End If
        End If
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If lvLanguages.Items.Count > 0 Then
            Dim nSearchId As Integer
            Dim nNewIndex As Integer
            Dim nOldIndex As Integer
            Dim nNewSequence As Integer
            Dim nOldSequence As Integer
            Dim mystring As String

            If lvLanguages.SelectedItems.Count > 0 Then
                nNewIndex = lvLanguages.SelectedIndices.Item(0)
                nSearchId = CInt(lvLanguages.SelectedItems.Item(0).Text)
                ' The bottom row has no row below to swap with.
                If nNewIndex = (lvLanguages.Items.Count - 1) Then
                    Exit Sub
                End If
                ' Holds the language_id of the row below, mirroring the Up handler.
                nOldIndex = CInt(lvLanguages.Items.Item(nNewIndex + 1).Text)
                nOldSequence = CInt(lvLanguages.Items.Item(nNewIndex).SubItems(4).Text)
                nNewSequence = CInt(lvLanguages.Items.Item(nNewIndex + 1).SubItems(4).Text)
                Try
                    mystring = "update language set sequence_no = " + nNewSequence.ToString + " where language_id = " + nSearchId.ToString
                    melralin.solutions.swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, mystring)
                    mystring = "update language set sequence_no = " + nOldSequence.ToString + " where language_id = " + nOldIndex.ToString
                    melralin.solutions.swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, mystring)
                Catch ex As Exception
                    globals.swglobals.GlobalErrorHandler(ex)
                End Try
                Populate()
                Me.lvLanguages.Focus()
                ' After reloading, the moved row sits one position lower.
                Me.lvLanguages.Items.Item(nNewIndex + 1).Selected = True
            End If
        End If
    End Sub

    Private Sub lvLanguages_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLanguages.DoubleClick
        ' Double-click reuses the Edit button's logic, including its no-selection message.
        pbEdit.PerformClick()
    End Sub
End Class
