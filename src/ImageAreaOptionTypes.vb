' Hosts a form for linking option types to one image-area option and ordering them by sequence
' number. LoadOptions fills the option combo and parallel id/type lists, and picking an option
' makes the combo's change handler refresh both list views. txtOptionId holds the current option
' id and goes into most statements. Select, unselect, up and down buttons run their updates, then
' reload the lists.
Imports System.Data.SqlClient
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.globals
Imports melralin.solutions.globals.swglobals

Public Class ImageAreaOptionTypes
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    Private _ImageId As Integer
    Private _ImageAreasId As Integer
    Private _OptionId As Integer
    ''' <summary>
    ''' Filled in step with cmbOptions by LoadOptions, so a combo index also indexes this list and
    ''' OptionType.
    ''' </summary>
    Private OptionId As New ArrayList
    Private OptionType As New ArrayList
    Private _SelectedOptionType As String
    Public Event Populate()

    Public Sub New(ByVal ImageId As Integer, ByVal ImageAreasId As Integer, ByVal OptionId As Integer, ByVal Discipline As String, ByVal ImageArea As String)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        txtDiscipline.Text = Discipline
        txtImageArea.Text = ImageArea
        txtOptionId.Text = OptionId.ToString
        _ImageId = ImageId
        _ImageAreasId = ImageAreasId
        _OptionId = OptionId
        ' Lets several available types be added in one Select click.
        lvOptionTypesAvailable.MultiSelect = True

    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        ' Filling the combo sets its SelectedIndex, which raises the change handler that fills
        ' both list views.
        LoadOptions()
    End Function

    ''' <summary>
    ''' Rows are ordered by sequence_no (column 2), so list position follows sequence. The up and
    ''' down handlers rely on this. Subitem 0 holds the type id and subitem 1 the sequence.
    ''' </summary>
    Public Sub PopulateSelected()
        Dim strSql As String
        Dim rdr As SqlDataReader
        Dim lvItem As ListViewItem
        lvOptionTypesSelected.Items.Clear()
        strSql = "select a.option_type_id, sequence_no, b.description from image_areas_options_types a, image_option_types b where a.option_id = " & _
                 txtOptionId.Text & "  and a.option_type_id = b.option_type_id order by 2"
        rdr = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strSql)
        Do While rdr.Read
            lvItem = New ListViewItem(CType(rdr("option_type_id"), String))
            lvItem.SubItems.Add(CType(rdr("sequence_no"), String))
            lvItem.SubItems.Add(CType(rdr("description"), String))
            lvOptionTypesSelected.AddRow(lvItem)
        Loop
        rdr.Close()
    End Sub

    ''' <summary>
    ''' Lists only types whose option_type matches the chosen option, leaving out any already linked
    ''' to it. Apostrophes in the type are doubled to keep the SQL literal intact.
    ''' </summary>
    Public Sub PopulateAvailable()
        Dim strSql As String
        Dim rdr As SqlDataReader
        Dim lvItem As ListViewItem
        lvOptionTypesAvailable.Items.Clear()
        strSql = "select option_type_id, description from image_option_types a " & _
                " where option_type = '" & Replace(_SelectedOptionType, "'", "''") & "' and not exists (select * from image_areas_options_types b where option_id =  " & txtOptionId.Text & " and a.option_type_id = b.option_type_id)" & _
                " order by 2"
        rdr = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strSql)
        Do While rdr.Read
            lvItem = New ListViewItem(CType(rdr("option_type_id"), String))
            lvItem.SubItems.Add(CType(rdr("description"), String))
            lvOptionTypesAvailable.AddRow(lvItem)
        Loop
        rdr.Close()
    End Sub
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectCategories()
    End Sub

    Private Sub SelectCategories()
        Try
            Dim lvItem As ListViewItem
            Dim rdr As SqlDataReader
            Dim SeqNo As Integer
            Dim strSql As String
            ' The max is read again for each item, so each insert takes the next free number. With
            ' sequences 1..3 the first pick gets 4 and the next gets 5.
            For Each lvItem In lvOptionTypesAvailable.SelectedItems
                strSql = "select max(sequence_no) + 1 from image_areas_options_types where option_id = " & txtOptionId.Text
                rdr = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strSql)
                rdr.Read()
                SeqNo = swglobals.intNullToEmpty(rdr.Item(0))
                ' A result of 0 becomes 1, so the first type linked to an option starts at 1.
                If SeqNo = 0 Or SeqNo = Nothing Then
                    SeqNo = 1
                End If
                rdr.Close()
                strSql = "Insert into image_areas_options_types(option_type_id, option_id, sequence_no) values (" & lvItem.SubItems(0).Text & ", " & _
                         txtOptionId.Text & ", " & SeqNo.ToString & ")"
                dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, strSql)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Both lists are reloaded even after an error, so the screen shows what the database
        ' holds.
        PopulateSelected()
        PopulateAvailable()

    End Sub

    Private Sub btnUnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnSelect.Click
        Try
            If lvOptionTypesSelected.SelectedIndices.Count > 0 Then
                Dim i As Int16
                Dim strSql As String

                ' Runs from the last selected row back, since the sequences on screen are not
                ' reloaded between deletes. Each delete only shifts higher sequences, which were
                ' already handled. With 1,2,3,4 and rows 2 and 3 chosen: delete 3 (4→3), then
                ' delete 2 (3→2), giving 1,2.
                For i = lvOptionTypesSelected.SelectedIndices.Count - 1 To 0 Step -1
                    strSql = "delete from image_areas_options_types where option_id = " & txtOptionId.Text & " and option_type_id = " & lvOptionTypesSelected.Items(lvOptionTypesSelected.SelectedIndices(i)).SubItems(0).Text
                    dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, strSql)
                    ' Closes the gap left by the deleted row by shifting every later sequence down
                    ' by one.
                    strSql = "update image_areas_options_types set sequence_no = sequence_no - 1 where option_id = " & txtOptionId.Text & " and sequence_no > " & lvOptionTypesSelected.Items(lvOptionTypesSelected.SelectedIndices(i)).SubItems(1).Text
                    dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, strSql)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        PopulateSelected()
        PopulateAvailable()
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        If lvOptionTypesSelected.Items.Count > 0 Then
            If lvOptionTypesSelected.SelectedItems.Count > 0 Then
                Dim iCurrentItem As Integer
                Dim iCurrentSequence As Integer
                Dim iPreviousCategoryIdValue As Integer
                Dim iPreviousSequenceValue As Integer
                ' Only the first selected row is moved. The Text read here is the type id (column
                ' 0), not a sequence.
                iCurrentItem = lvOptionTypesSelected.SelectedIndices.Item(0)
                iCurrentSequence = lvOptionTypesSelected.SelectedItems.Item(0).Text
                ' The top row has nothing above it to swap with.
                If iCurrentItem = 0 Then Exit Sub
                iPreviousCategoryIdValue = lvOptionTypesSelected.Items(iCurrentItem - 1).Text
                iPreviousSequenceValue = lvOptionTypesSelected.Items(iCurrentItem).SubItems(1).Text
                Dim i As Integer = lvOptionTypesSelected.Items(iCurrentItem - 1).SubItems(1).Text
                Dim sql As String
                Try
                    ' Swaps sequence numbers with the row above: this row takes the upper row's
                    ' number and the upper row takes this one's. Rows with sequences 2 and 3 trade
                    ' numbers.
                    sql = "update image_areas_options_types set sequence_no = " & i.ToString & " where option_id = " & _OptionId.ToString & " and option_type_id = " & iCurrentSequence.ToString
                    dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sql)
                    sql = "update image_areas_options_types set sequence_no = " & iPreviousSequenceValue.ToString & "where option_id = " & _OptionId.ToString & " and option_type_id = " & iPreviousCategoryIdValue.ToString
                    dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sql)
                Catch ex As Exception
                    GlobalErrorHandler(ex)
                End Try

                ' After reloading, the moved row sits one place higher, so that index is selected
                ' again.
                PopulateSelected()
                lvOptionTypesSelected.Focus()
                lvOptionTypesSelected.Items(iCurrentItem - 1).Selected = True
            End If
        End If
    End Sub

    Private Sub BtnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        If lvOptionTypesSelected.Items.Count > 0 Then
            If lvOptionTypesSelected.SelectedItems.Count > 0 Then
                Dim iCurrentItem As Integer
                Dim iCurrentSequence As Integer
                Dim iNextSequenceValue As Integer
                Dim iNextCategoryIdValue As Integer
                iCurrentItem = lvOptionTypesSelected.SelectedIndices.Item(0)
                iCurrentSequence = lvOptionTypesSelected.SelectedItems.Item(0).Text
                ' The last row has nothing below it to swap with.
                If iCurrentItem = lvOptionTypesSelected.Items.Count - 1 Then Exit Sub
                iNextCategoryIdValue = lvOptionTypesSelected.Items(iCurrentItem + 1).Text
                Dim i As Integer = lvOptionTypesSelected.Items(iCurrentItem).SubItems(1).Text
                iNextSequenceValue = lvOptionTypesSelected.Items(iCurrentItem + 1).SubItems(1).Text
                Dim sql As String
                Try
                    ' Mirrors the up handler: this row takes the next row's sequence and the next
                    ' row takes this one's.
                    sql = "update image_areas_options_types set sequence_no = " & iNextSequenceValue.ToString & " where option_id = " & _OptionId.ToString & " and option_type_id = " & iCurrentSequence.ToString
                    dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sql)
                    sql = "update image_areas_options_types set sequence_no = " & i.ToString & " where option_id = " & _OptionId.ToString & " and option_type_id = " & iNextCategoryIdValue.ToString
                    dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sql)
                Catch ex As Exception
                    GlobalErrorHandler(ex)
                End Try
                PopulateSelected()
                lvOptionTypesSelected.Focus()
                ' The moved row now sits one place lower after the reload.
                lvOptionTypesSelected.Items(iCurrentItem + 1).Selected = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Lists the options of this image and area. It records the index of the one whose id matches
    ''' the id from the constructor, so that entry starts selected. It stays at index 0 when none
    ''' match.
    ''' </summary>
    Private Sub LoadOptions()
        Dim rdr As SqlDataReader
        Dim strsql As String
        Dim i, iCurrentSelection As Integer
        strsql = "select option_id, description, option_type from image_areas_options where image_id = " & _ImageId.ToString & " and image_areas_id = " & _ImageAreasId.ToString
        rdr = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strsql)
        Do While rdr.Read
            OptionId.Add(rdr.Item(0))
            OptionType.Add(rdr.Item(2))
            cmbOptions.Items.Add(sNullToEmpty(rdr.Item(1)))
            ' i counts rows read, so it equals the combo index of the entry just added.
            If _OptionId = rdr.GetInt32(0) Then
                iCurrentSelection = i
            End If
            i = i + 1
        Loop
        rdr.Close()
        ' Setting the index raises SelectedIndexChanged, which loads the option-type lists.
        cmbOptions.SelectedIndex = iCurrentSelection
    End Sub

    Private Sub cmbOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOptions.SelectedIndexChanged
        ' The combo index picks the matching entries from the parallel lists. This sets the id
        ' used by every later statement and the type filter used by PopulateAvailable before both
        ' lists reload.
        txtOptionId.Text = OptionId.Item(cmbOptions.SelectedIndex).ToString
        _OptionId = OptionId.Item(cmbOptions.SelectedIndex)
        _SelectedOptionType = OptionType.Item(cmbOptions.SelectedIndex).ToString
        PopulateSelected()
        PopulateAvailable()
    End Sub
End Class
