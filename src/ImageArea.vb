' Lists the areas of one image from image_areas and opens child forms that create, edit, translate
' or set options for the selected area. The New and Edit forms raise a Populate event that is
' wired back to this form's Populate, so the list reloads after they save. The constructor's
' Origin picks the mode. In copying mode the editing buttons are hidden, several rows can be
' selected and the passed option type ids are kept. Pressing Copy then attaches each kept option
' type to the matching option record of every selected area.
Imports Melralin.Solutions.globals
Imports Melralin.Solutions.swdbhelper
Imports Melralin.Solutions.swWindowControls


Public Class ImageArea
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    ''' <summary>
    ''' Image whose areas are listed; it is used in every query and handed to each child form.
    ''' </summary>
    Dim _ImageId As Integer
    Dim _Discipline As String
    ''' <summary>
    ''' Option type ids to copy; they are only replaced in copying mode, so otherwise the Copy loop
    ''' runs zero times.
    ''' </summary>
    Dim _OptionTypeId As New ArrayList
    Public Sub New(ByVal ImageId As Integer, ByVal Discipline As String, ByVal Origin As Integer, ByVal OptionId As ArrayList)
        MyBase.New()
        InitializeComponent()
        _ImageId = ImageId
        _Discipline = Discipline
        txtDiscipline.Text = Discipline
        If gEnableKioskLanguageSelect = True Then
            pbLanguage.Visible = True
        End If
        Populate()
        ' Populate must run first, otherwise Items(0) would not exist; the first row is selected
        ' so Edit works at once.
        If lvImageArea.Items.Count > 0 Then
            lvImageArea.Focus()
            lvImageArea.Items(0).Selected = True
            lvImageArea.Select()
        End If
        ' Origin 1 only hides Copy; the copying mode instead hides New, Edit and Area Options.
        If Origin = 1 Then
            pbCopy.Visible = False
        ElseIf Origin = FormMode.Copying Then
            pbEdit.Visible = False
            pbNew.Visible = False
            pbAreaOptions.Visible = False
            lvImageArea.MultiSelect = True
            _OptionTypeId = OptionId
        End If
    End Sub
    Public Sub Populate()
        lvImageArea.Items.Clear()
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem
        Dim strSQL As String
        ' Column 1 holds the area id, which Edit, Area Options and Copy read back from
        ' SubItems(0); "order by 2" sorts rows by description.
        strSQL = "select image_areas_id, description from image_areas where image_id = " & _ImageId.ToString & " order by 2"
        dr = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
        Try
        While dr.Read = True
            lvi = New ListViewItem(dr("image_areas_id").ToString)
            lvi.SubItems.Add(dr("description"))
            lvImageArea.AddRow(lvi)
            ' Rows with a negative id are shown grey but can still be selected and edited.
            If intNullToEmpty(dr("image_areas_id")) < 0 Then
                lvi.BackColor = Color.LightGray
            End If
        End While
        Finally
            ' The reader is closed in Finally, so it is closed even if a row fails to load.
            dr.Close()
        End Try
    End Sub
    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' Passes 0 as the area id, where Edit passes the selected row's id.
        Dim ImageAreaEdit As New ImageAreaEdit(_ImageId, 0, _Discipline, Nothing, 1, Nothing)
        ' Without this handler the list would not refresh after the new area is saved.
        AddHandler ImageAreaEdit.Populate, AddressOf Populate
        CenterMdiWindow(ImageAreaEdit)
        ImageAreaEdit.Show()
        Exit Sub
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvImageArea.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If
        ' The area id is parsed from the first column's text with CInt.
        Dim ImageAreaEdit As New ImageAreaEdit(_ImageId, CInt((lvImageArea.Items(lvImageArea.SelectedIndices(0)).SubItems(0)).Text), _Discipline, Nothing, 1, Nothing)
        CenterMdiWindow(ImageAreaEdit)
        AddHandler ImageAreaEdit.Populate, AddressOf Populate
        ImageAreaEdit.Show()
        Exit Sub
    End Sub

    Private Sub lvImageArea_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImageArea.DoubleClick
        ' Reuses Edit, including its check that a row is selected.
        pbEdit.PerformClick()
    End Sub

    Private Sub pbAreaOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAreaOptions.Click
        If lvImageArea.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Area Options")
            Exit Sub
        End If
        ' The area's description is taken from the second column.
        Dim ImageAreaOptions As New ImageAreaOptions(_ImageId, CInt((lvImageArea.Items(lvImageArea.SelectedIndices(0)).SubItems(0)).Text), _Discipline, lvImageArea.Items(lvImageArea.SelectedIndices(0)).SubItems(1).Text)
        CenterMdiWindow(ImageAreaOptions)
        ImageAreaOptions.Show()
        Exit Sub
    End Sub

    Private Sub pbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCopy.Click
        Try
            For Each lvi As ListViewItem In lvImageArea.SelectedItems
                Dim num As Integer
                Dim optionTypeId As Integer
                Dim optiontype As String
                Dim strSQL As String
                Dim dr As SqlClient.SqlDataReader
                ' For each selected area, tries every kept option type id in turn.
                For num = 0 To _OptionTypeId.Count - 1
                    optiontype = ""
                    ' Resolves the id to its type name; if no row or an empty name comes back,
                    ' this type is skipped for this area.
                    strSQL = "select option_type from image_option_types where option_type_id = " & _OptionTypeId(num).ToString
                    dr = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
                    If dr.Read() Then optiontype = sNullToEmpty(dr(0)).Trim
                    dr.Close()
                    If optiontype <> "" Then
                        optionTypeId = 0
                        ' Looks up the area's option record for that type name; single quotes are
                        ' doubled so the name stays inside the SQL literal.
                        strSQL = "select option_id from image_areas_options where image_id = " & _ImageId.ToString & " and image_areas_id = " & lvi.SubItems(0).Text & " and option_type = '" & optiontype.Replace("'", "''") & "'"
                        dr = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, strSQL)
                        If dr.Read() Then optionTypeId = intNullToEmpty(dr(0))
                        dr.Close()
                        If optionTypeId > 0 Then
                            ' The "if not exists" guard stops a duplicate link. The new
                            ' sequence_no is the highest existing value plus one, for example 3
                            ' when 1 and 2 exist, or 1 when there are none.
                            strSQL = "if not exists (select * from image_areas_options_types where option_id = " & optionTypeId.ToString & " and option_type_id = " & _OptionTypeId(num).ToString & ")"
                            strSQL = strSQL & "  begin declare @nSequence int "
                            strSQL = strSQL & " select @nSequence = max(sequence_no) from image_areas_options_types where option_id = " & optionTypeId.ToString
                            strSQL = strSQL & " if @nSequence is null select @nSequence = 0 select @nSequence = @nSequence + 1 "
                            strSQL = strSQL & " insert into image_areas_options_types (option_id, option_type_id, sequence_no, row_version) "
                            strSQL = strSQL & " values (" & optionTypeId.ToString & ", " & _OptionTypeId(num).ToString & ", @nSequence, 1)"
                            strSQL = strSQL & " end "
                            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strSQL)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' The first error stops all remaining copies, but rows already inserted stay in place.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub pbLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLanguage.Click
        ' Uses the same selection check as Edit, including its message.
        If lvImageArea.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If
        Dim ImageAreaTranslations As New ImageAreaTranslations(_ImageId, CInt((lvImageArea.Items(lvImageArea.SelectedIndices(0)).SubItems(0)).Text), _Discipline, lvImageArea.Items(lvImageArea.SelectedIndices(0)).SubItems(1).Text)
        CenterMdiWindow(ImageAreaTranslations)
        ImageAreaTranslations.Show()
        Exit Sub
    End Sub
End Class
