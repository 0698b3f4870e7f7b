' Languages, note types, medications, letters and label options: each list opened from the main menu, its edit
' form opened the way the list opens it, saved with the base Save, and the rows read back.
Public Class ListsTests

    ' --- Languages ---

    <Test>
    Public Sub LanguagesListBySequenceAndUpSwapsSequence()
        ' Both languages get sequence numbers equal to their ids, so 931 lists before 932 and a
        ' swap is easy to check: each row should then hold the other's number.
        Scalar("INSERT INTO language (language_id, description, sequence_no, status, iso2_code) VALUES (931, 'Lang A', 931, 'Active', 'la'), (932, 'Lang B', 932, 'Active', 'lb')")
        Dim f As Languages = OpenFromMenu(Of Languages)(TestHost.Main.miLanguages)
        Dim order As List(Of String) = Ids(f.lvLanguages)
        Assert.Less(order.IndexOf("931"), order.IndexOf("932"))
        ' Up on 932 is expected to swap the two stored sequence numbers rather than renumber the
        ' table, and then to reload the list in the new order.
        SelectId(f.lvLanguages, 932)
        f.btnUp.PerformClick()
        Assert.AreEqual(931, Scalar("SELECT sequence_no FROM language WHERE language_id = 932"))
        Assert.AreEqual(932, Scalar("SELECT sequence_no FROM language WHERE language_id = 931"))
        order = Ids(f.lvLanguages)
        Assert.Less(order.IndexOf("932"), order.IndexOf("931"))
        ' The selection must follow the moved row, so the Down click below acts on 932 again.
        Assert.AreEqual("932", f.lvLanguages.SelectedItems(0).Text)
        ' Down on 932 swaps the numbers back, so 932 returns to 932; only that side is checked.
        f.btnDown.PerformClick()
        Assert.AreEqual(932, Scalar("SELECT sequence_no FROM language WHERE language_id = 932"))
        f.Close()
        ' The ISO code is set to NULL directly in the table and the list is then reopened, so the
        ' row is read fresh and the third column (subitem 2) must show an empty string.
        Scalar("UPDATE language SET iso2_code = NULL WHERE language_id = 931")
        f = OpenFromMenu(Of Languages)(TestHost.Main.miLanguages)
        SelectId(f.lvLanguages, 931)
        Assert.AreEqual("", f.lvLanguages.SelectedItems(0).SubItems(2).Text)
        f.Close()
        ' The fixture rows are removed so that later tests that read the language list do not see
        ' them.
        Scalar("DELETE FROM language WHERE language_id IN (931, 932)")
    End Sub

    <Test>
    Public Sub LanguageEditSavesStatusAndReloadsList()
        Scalar("INSERT INTO language (language_id, description, sequence_no, status, iso2_code) VALUES (933, 'Lang C', 933, 'Active', 'lc')")
        Dim f As Languages = OpenFromMenu(Of Languages)(TestHost.Main.miLanguages)
        SelectId(f.lvLanguages, 933)
        ' Edit acts on the selected row, and the edit form's title "Edit Existing Language" marks
        ' edit mode rather than add mode.
        f.pbEdit.PerformClick()
        Dim e As LanguagesEdit = Newest(Of LanguagesEdit)()
        Assert.AreEqual("Edit Existing Language", e.Text)
        Assert.AreEqual("Lang C", e.txtDescription.Text)
        Assert.AreEqual("Active", e.cmbStatus.Text)
        e.cmbStatus.Text = "InActive"
        ' SaveForm's result is compared with the expected message texts in other tests, so an
        ' empty list means the save showed no message.
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("InActive", Scalar("SELECT status FROM language WHERE language_id = 933"))
        ' Changing only the status must leave the stored sequence number as it was.
        Assert.AreEqual(933, Scalar("SELECT sequence_no FROM language WHERE language_id = 933"))
        ' The row is selected again by id so that the status column (subitem 3) is read from the
        ' list as it stands after the save.
        SelectId(f.lvLanguages, 933)
        Assert.AreEqual("InActive", f.lvLanguages.SelectedItems(0).SubItems(3).Text)
        e.Close()
        f.Close()
        Scalar("DELETE FROM language WHERE language_id = 933")
    End Sub

    <Test>
    Public Sub LanguageEditWithoutSelectionAsksForRow()
        Dim f As Languages = OpenFromMenu(Of Languages)(TestHost.Main.miLanguages)
        ' With nothing selected, the click runs under Answering with OK, and the collected message
        ' texts must be exactly this one prompt.
        f.lvLanguages.SelectedItems.Clear()
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() f.pbEdit.PerformClick())
        CollectionAssert.AreEqual({"Please select a row before pressing Edit"}, shown)
        f.Close()
    End Sub

    ' --- Note types ---

    <Test>
    Public Sub NoteTypesListIdZeroAndFromHundredByDescription()
        ' Id 7 is inserted as Active yet must not appear in the list, while 0 and 100 must: the
        ' test expects the list to hold id 0 and ids from 100 up, whatever their status.
        Scalar("INSERT INTO screen_part (screen_part_id, description, status) VALUES (7, 'Hidden part', 'Active')")
        Dim f As NoteType = OpenFromMenu(Of NoteType)(TestHost.Main.miNoteTypes)
        Dim order As List(Of String) = Ids(f.lvNoteType)
        Assert.Contains("0", order)
        Assert.Contains("100", order)
        Assert.IsFalse(order.Contains("7"))
        ' The description is in subitem 1, and the order is checked while ignoring case, so names
        ' differing only in case may sit in either order.
        Dim texts As List(Of String) = f.lvNoteType.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()
        CollectionAssert.IsOrdered(texts, StringComparer.OrdinalIgnoreCase)
        f.Close()
    End Sub

    <Test>
    Public Sub NewNoteTypeOpensActiveAndSavesNewKey()
        Dim f As NoteType = OpenFromMenu(Of NoteType)(TestHost.Main.miNoteTypes)
        f.pbNew.PerformClick()
        Dim e As NoteTypeEdit = Newest(Of NoteTypeEdit)()
        Assert.AreEqual("Add New Note Type", e.Text)
        Assert.AreEqual("Active", e.cmbStatus.Text)
        ' The highest key is read before saving, so the test can show that the new row's key is
        ' placed above every existing key, fixture ids included.
        Dim before As Integer = CInt(Scalar("SELECT MAX(screen_part_id) FROM screen_part"))
        e.txtDescription.Text = "Chiro Note H13"
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT screen_part_id FROM screen_part WHERE description = 'Chiro Note H13'")
        Assert.Greater(CInt(id), before)
        ' A new note type opens as Active, and that default is what gets stored.
        Assert.AreEqual("Active", Scalar("SELECT status FROM screen_part WHERE screen_part_id = @id", P("@id", id)))
        ' The new id must show up in the open list without reopening it, so saving is expected to
        ' reload the list.
        Assert.Contains(CStr(id), Ids(f.lvNoteType))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub NoteTypeEditSavesDescription()
        ' Id 931 is at or above 100, so this fixture is one the note type list shows and can
        ' select.
        Scalar("INSERT INTO screen_part (screen_part_id, description, status) VALUES (931, 'Note H13 old', 'Active')")
        Dim f As NoteType = OpenFromMenu(Of NoteType)(TestHost.Main.miNoteTypes)
        SelectId(f.lvNoteType, 931)
        f.pbEdit.PerformClick()
        Dim e As NoteTypeEdit = Newest(Of NoteTypeEdit)()
        Assert.AreEqual("Note H13 old", e.txtDescription.Text)
        e.txtDescription.Text = "Note H13 new"
        e.cmbStatus.Text = "InActive"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("Note H13 new", Scalar("SELECT description FROM screen_part WHERE screen_part_id = 931"))
        Assert.AreEqual("InActive", Scalar("SELECT status FROM screen_part WHERE screen_part_id = 931"))
        ' The row is selected again by id to read the reloaded description from subitem 1.
        SelectId(f.lvNoteType, 931)
        Assert.AreEqual("Note H13 new", f.lvNoteType.SelectedItems(0).SubItems(1).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub NoteTypeWithoutDescriptionIsNotSaved()
        Dim f As NoteType = OpenFromMenu(Of NoteType)(TestHost.Main.miNoteTypes)
        f.pbNew.PerformClick()
        Dim e As NoteTypeEdit = Newest(Of NoteTypeEdit)()
        ' The count is taken with the new form open and its description blank; the save must show
        ' exactly the description prompt and add no row.
        Dim count As Object = Scalar("SELECT COUNT(*) FROM screen_part")
        CollectionAssert.AreEqual({"Please enter a value for the Description field."}, SaveForm(e))
        Assert.AreEqual(count, Scalar("SELECT COUNT(*) FROM screen_part"))
        e.Close()
        f.Close()
    End Sub

    ' --- Medications ---

    Private Shared Function GridRowOf(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal id As Integer) As Integer
        ' Row 0 of the grid is treated as the header row, so the scan starts at 1; column 0 holds
        ' the id and is compared as a string. The function returns -1 when no row matches.
        For r As Integer = 1 To grid.Rows.Count - 1
            If CStr(grid(r, 0)) = CStr(id) Then Return r
        Next
        Return -1
    End Function

    <Test>
    Public Sub MedicationGridFoldsGenericRxNormStrengthAndDose()
        ' The row fills generic name, RxNorm code and strength so that every folded part of the
        ' grid cells can be checked at once.
        Scalar("INSERT INTO medications (medications_id, medication, dose, dose_unit, form, route, frequency, status, generic_name, rxcui, strength_value, strength_unit) " &
               "VALUES (931, 'Advil H13', '2', 'tablets', 'tablet', 'oral', 'daily', 'Active', 'ibuprofen', '5640', '200', 'mg')")
        Dim f As Medication = OpenFromMenu(Of Medication)(TestHost.Main.miMedication)
        Dim r As Integer = GridRowOf(f.fgMedicationList, 931)
        ' Column 2 joins the name with the generic name in parentheses, then a CRLF and "RxNorm
        ' Code: " with the code. Column 3 joins strength value and unit ("200 mg"), column 4 joins
        ' dose and dose unit ("2 tablets"), and column 8 holds the status.
        Assert.AreEqual("Advil H13 - (ibuprofen)" & vbCrLf & "RxNorm Code: 5640", f.fgMedicationList(r, 2))
        Assert.AreEqual("200 mg", f.fgMedicationList(r, 3))
        Assert.AreEqual("2 tablets", f.fgMedicationList(r, 4))
        Assert.AreEqual("Active", f.fgMedicationList(r, 8))
        f.Close()
    End Sub

    <Test>
    Public Sub NewMedicationOpensActiveAndSaves()
        Dim f As Medication = OpenFromMenu(Of Medication)(TestHost.Main.miMedication)
        f.pbNew.PerformClick()
        Dim e As MedicationEdit = Newest(Of MedicationEdit)()
        Assert.AreEqual("Add New Medication", e.Text)
        Assert.AreEqual("Active", e.cmbStatus.Text)
        e.txtMedication.Text = "Naproxen H13"
        ' The values typed into SwTextBox1 and SwTextBox2 come back below as strength_value "250"
        ' and as the "250 mg" grid cell.
        e.SwTextBox1.Text = "250"
        e.SwTextBox2.Text = "mg"
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT medications_id FROM medications WHERE medication = 'Naproxen H13'")
        Assert.AreEqual("Active", Scalar("SELECT status FROM medications WHERE medications_id = @id", P("@id", id)))
        Assert.AreEqual("250", Scalar("SELECT strength_value FROM medications WHERE medications_id = @id", P("@id", id)))
        Dim r As Integer = GridRowOf(f.fgMedicationList, CInt(id))
        ' With no generic name or RxNorm code, column 2 is just the name, without the parentheses
        ' or the code line.
        Assert.AreEqual("Naproxen H13", f.fgMedicationList(r, 2))
        Assert.AreEqual("250 mg", f.fgMedicationList(r, 3))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub MedicationEditFromGridRowSaves()
        Scalar("INSERT INTO medications (medications_id, medication, dose, status) VALUES (932, 'Tylenol H13', '1', 'Active')")
        Dim f As Medication = OpenFromMenu(Of Medication)(TestHost.Main.miMedication)
        ' The medication list is a grid, so the row to edit is chosen by setting Row rather than
        ' by a ListView selection.
        f.fgMedicationList.Row = GridRowOf(f.fgMedicationList, 932)
        f.pbEdit.PerformClick()
        Dim e As MedicationEdit = Newest(Of MedicationEdit)()
        Assert.AreEqual("Tylenol H13", e.txtMedication.Text)
        e.txtDose.Text = "3"
        e.cmbStatus.Text = "InActive"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("3", Scalar("SELECT dose FROM medications WHERE medications_id = 932"))
        ' The status cell is read from the row found again by id after the save.
        Assert.AreEqual("InActive", f.fgMedicationList(GridRowOf(f.fgMedicationList, 932), 8))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub MedicationNeedsNameAndStatus()
        Dim f As Medication = OpenFromMenu(Of Medication)(TestHost.Main.miMedication)
        f.pbNew.PerformClick()
        Dim e As MedicationEdit = Newest(Of MedicationEdit)()
        ' Clearing the status selection while the name is still blank gives two missing fields;
        ' both must be named in a single message, and no row may be added.
        e.cmbStatus.SelectedIndex = -1
        Dim count As Object = Scalar("SELECT COUNT(*) FROM medications")
        Dim shown As List(Of String) = SaveForm(e)
        Assert.AreEqual(1, shown.Count)
        StringAssert.Contains("Medication field", shown(0))
        StringAssert.Contains("Status field", shown(0))
        Assert.AreEqual(count, Scalar("SELECT COUNT(*) FROM medications"))
        ' Row 0 is the header, so setting Row to 0 leaves no data row chosen, and Edit must prompt
        ' instead of opening a form.
        f.fgMedicationList.Row = 0
        CollectionAssert.AreEqual({"Please choose a row before pressing Edit"}, Answering(DialogResult.OK, Sub() f.pbEdit.PerformClick()))
        e.Close()
        f.Close()
    End Sub

    ' --- Letters ---

    ' Clicks the first-column cell of a grid row as the mouse does: the move sets MouseRow/MouseCol, then Click.
    Private Shared Sub ClickTag(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal row As Integer)
        ' OnMouseMove and OnClick are not public on the grid, so they are found by reflection with
        ' the NonPublic and Instance flags.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim move As Reflection.MethodInfo = grid.GetType().GetMethod("OnMouseMove", flags)
        ' The pointer moves down one pixel at a time at x = 5 until the grid reports the wanted
        ' row under it, so no row height is needed. The loop stops at the first pixel inside that
        ' row.
        For y As Integer = 0 To grid.ClientSize.Height
            move.Invoke(grid, {New MouseEventArgs(MouseButtons.None, 0, 5, y, 0)})
            If grid.MouseRow = row Then Exit For
        Next
        ' Both row and column 0 must be under the pointer before the click; if the row is never
        ' reached within the client height, the test fails here.
        Assert.AreEqual({row, 0}, {grid.MouseRow, grid.MouseCol})
        ' The click is raised with MouseRow and MouseCol already set by the last move, which is
        ' the state a real mouse click would leave.
        grid.GetType().GetMethod("OnClick", flags).Invoke(grid, {EventArgs.Empty})
    End Sub

    <Test>
    Public Sub NewLetterWithTagSavesNextSequence()
        Dim f As Letters = OpenFromMenu(Of Letters)(TestHost.Main.miLetters)
        f.pbNew.PerformClick()
        Dim e As LettersEdit = Newest(Of LettersEdit)()
        Assert.AreEqual("Add New Letter", e.Text)
        ' The tag grid holds the tag text in column 0 and its description in column 1; row 0 is
        ' "<FirstName>" and row 1 is described as "Patient last name".
        Assert.AreEqual("<FirstName>", e.fgTags(0, 0))
        Assert.AreEqual("Patient last name", e.fgTags(1, 1))
        e.txtDescription.Text = "Welcome H13"
        e.txtLetterText.Text = "Dear , thanks."
        ' The caret sits after "Dear " (5 characters) with nothing selected, so clicking tag row 1
        ' must insert "<LastName>" there and leave the caret after it, at 5 + 10 = 15.
        e.txtLetterText.SelectionStart = 5
        e.txtLetterText.SelectionLength = 0
        ClickTag(e.fgTags, 1)
        Assert.AreEqual("Dear <LastName>, thanks.", e.txtLetterText.Text)
        Assert.AreEqual(5 + "<LastName>".Length, e.txtLetterText.SelectionStart)
        ' The expected sequence is the current maximum plus one, or 1 when the table is empty,
        ' because of the COALESCE.
        Dim nextSeq As Object = Scalar("SELECT COALESCE(MAX(sequence_no), 0) + 1 FROM letters")
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT letter_id FROM letters WHERE description = 'Welcome H13'")
        Assert.AreEqual("Dear <LastName>, thanks.", Scalar("SELECT letter_text FROM letters WHERE letter_id = @id", P("@id", id)))
        Assert.AreEqual(nextSeq, Scalar("SELECT sequence_no FROM letters WHERE letter_id = @id", P("@id", id)))
        ' A new letter takes the highest sequence, so it must be the last entry in the list.
        Assert.AreEqual(CStr(id), Ids(f.lvLetters).Last())
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub LetterEditAndReorder()
        ' The swap assertions need these two letters to be neighbours in sequence order.
        Scalar("INSERT INTO letters (letter_id, description, sequence_no) VALUES (931, 'Letter H13 A', 9931), (932, 'Letter H13 B', 9932)")
        Dim f As Letters = OpenFromMenu(Of Letters)(TestHost.Main.miLetters)
        SelectId(f.lvLetters, 931)
        ' Down on 931 swaps the two sequence numbers, and the selection stays on 931.
        f.BtnDown.PerformClick()
        Assert.AreEqual(9932, Scalar("SELECT sequence_no FROM letters WHERE letter_id = 931"))
        Assert.AreEqual(9931, Scalar("SELECT sequence_no FROM letters WHERE letter_id = 932"))
        Assert.AreEqual("931", f.lvLetters.SelectedItems(0).Text)
        f.btnUp.PerformClick()
        Assert.AreEqual(9931, Scalar("SELECT sequence_no FROM letters WHERE letter_id = 931"))
        ' Edit acts on 931, which is still selected after the Up click restored its sequence.
        f.pbEdit.PerformClick()
        Dim e As LettersEdit = Newest(Of LettersEdit)()
        Assert.AreEqual("Letter H13 A", e.txtDescription.Text)
        e.txtDescription.Text = "Letter H13 A2"
        e.SwCheckBox1.Checked = True
        ' The save must keep the sequence set by the reorder; only the description may change.
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("Letter H13 A2", Scalar("SELECT description FROM letters WHERE letter_id = 931"))
        Assert.AreEqual(9931, Scalar("SELECT sequence_no FROM letters WHERE letter_id = 931"))
        SelectId(f.lvLetters, 931)
        Assert.AreEqual("Letter H13 A2", f.lvLetters.SelectedItems(0).SubItems(1).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub LetterDeleteNeedsTwoYes()
        Scalar("INSERT INTO letters (letter_id, description, sequence_no) VALUES (933, 'Letter H13 C', 9933)")
        Dim f As Letters = OpenFromMenu(Of Letters)(TestHost.Main.miLetters)
        ' The delete item is found by its text in the list's context menu, and Single requires
        ' exactly one such item.
        Dim delete As MenuItem = f.lvLetters.ZMyContextMenu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = "Delete Letter")
        SelectId(f.lvLetters, 933)
        ' Answering No gives one message and leaves the row. Answering Yes to every prompt gives
        ' two messages before the row is gone.
        Assert.AreEqual(1, Answering(DialogResult.No, Sub() delete.PerformClick()).Count)
        Assert.AreEqual(1, Scalar("SELECT COUNT(*) FROM letters WHERE letter_id = 933"))
        Assert.AreEqual(2, Answering(DialogResult.Yes, Sub() delete.PerformClick()).Count)
        Assert.AreEqual(0, Scalar("SELECT COUNT(*) FROM letters WHERE letter_id = 933"))
        Assert.IsFalse(Ids(f.lvLetters).Contains("933"))
        f.lvLetters.SelectedItems.Clear()
        ' With no selection, the delete item shows only the select-a-row prompt.
        CollectionAssert.AreEqual({"Please select a row before trying to Delete a phrase."}, Answering(DialogResult.OK, Sub() delete.PerformClick()))
        f.Close()
    End Sub

    <Test>
    Public Sub LetterWithoutDescriptionIsNotSaved()
        Dim f As Letters = OpenFromMenu(Of Letters)(TestHost.Main.miLetters)
        f.pbNew.PerformClick()
        Dim e As LettersEdit = Newest(Of LettersEdit)()
        Dim count As Object = Scalar("SELECT COUNT(*) FROM letters")
        CollectionAssert.AreEqual({"Please enter a value for the Description field."}, SaveForm(e))
        Assert.AreEqual(count, Scalar("SELECT COUNT(*) FROM letters"))
        e.Close()
        f.Close()
    End Sub

    ' --- Label options ---

    <Test>
    Public Sub NewLabelOptionSavesTypeAndSequence()
        Dim f As LabelOptions = OpenFromMenu(Of LabelOptions)(TestHost.Main.miLabelOptions)
        f.pbNew.PerformClick()
        Dim e As LabelOptionsEdit = Newest(Of LabelOptionsEdit)()
        Assert.AreEqual("Add New Label", e.Text)
        ' The type combo holds three entries, and choosing "Mailing Label" must store label_id 2.
        Assert.AreEqual(3, e.cmbLabel.Items.Count)
        e.txtDescription.Text = "Mail H13"
        e.cmbLabel.Text = "Mailing Label"
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT label_option_id FROM label_options WHERE description = 'Mail H13'")
        Assert.AreEqual(2, Scalar("SELECT label_id FROM label_options WHERE label_option_id = @id", P("@id", id)))
        ' A new label option must be listed last.
        Assert.AreEqual(CStr(id), Ids(f.lvLabels).Last())
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub LabelOptionNeedsDescriptionAndType()
        Dim f As LabelOptions = OpenFromMenu(Of LabelOptions)(TestHost.Main.miLabelOptions)
        f.pbNew.PerformClick()
        Dim e As LabelOptionsEdit = Newest(Of LabelOptionsEdit)()
        ' With both the description and the type missing, the two prompts come as one message
        ' joined by CRLF, description first.
        e.cmbLabel.SelectedIndex = -1
        Dim count As Object = Scalar("SELECT COUNT(*) FROM label_options")
        Dim shown As List(Of String) = SaveForm(e)
        Assert.AreEqual("Please enter a value for the Description field." & vbCrLf & "Please select a value for label type field.", shown.Single())
        Assert.AreEqual(count, Scalar("SELECT COUNT(*) FROM label_options"))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub LabelOptionEditAndReorder()
        ' This table's sequence column is seq_no, not sequence_no, and the two fixtures use
        ' different label types (1 and 3).
        Scalar("INSERT INTO label_options (label_option_id, label_id, description, seq_no) VALUES (931, 1, 'Label H13 A', 9931), (932, 3, 'Label H13 B', 9932)")
        Dim f As LabelOptions = OpenFromMenu(Of LabelOptions)(TestHost.Main.miLabelOptions)
        SelectId(f.lvLabels, 932)
        f.btnUp.PerformClick()
        Assert.AreEqual(9931, Scalar("SELECT seq_no FROM label_options WHERE label_option_id = 932"))
        Assert.AreEqual(9932, Scalar("SELECT seq_no FROM label_options WHERE label_option_id = 931"))
        Assert.AreEqual("932", f.lvLabels.SelectedItems(0).Text)
        f.btnDown.PerformClick()
        Assert.AreEqual(9932, Scalar("SELECT seq_no FROM label_options WHERE label_option_id = 932"))
        ' After Up and Down, 932 holds its first sequence number again and is still selected, so
        ' Edit opens it.
        f.pbEdit.PerformClick()
        Dim e As LabelOptionsEdit = Newest(Of LabelOptionsEdit)()
        Assert.AreEqual("Label H13 B", e.txtDescription.Text)
        ' label_id 3 loads as "Chart Label" and "Patient Label" saves as 1, while list subitem 1
        ' shows the stored number, not the name.
        Assert.AreEqual("Chart Label", e.cmbLabel.Text)
        e.cmbLabel.Text = "Patient Label"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual(1, Scalar("SELECT label_id FROM label_options WHERE label_option_id = 932"))
        SelectId(f.lvLabels, 932)
        Assert.AreEqual("1", f.lvLabels.SelectedItems(0).SubItems(1).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub LabelMappingSelectReorderAndUnselect()
        Scalar("INSERT INTO label_options (label_option_id, label_id, description, seq_no) VALUES (933, 2, 'Label H13 C', 9933)")
        Dim f As LabelOptions = OpenFromMenu(Of LabelOptions)(TestHost.Main.miLabelOptions)
        SelectId(f.lvLabels, 933)
        f.pbMapping.PerformClick()
        Dim m As LabelOptionsMapping = Newest(Of LabelOptionsMapping)()
        Assert.AreEqual("Label H13 C", m.txtDescription.Text)
        ' The mapping form for a new option starts with 29 available entries and none selected.
        Assert.AreEqual(29, m.lvAvailable.Items.Count)
        Assert.AreEqual(0, m.lvSelected.Items.Count)
        ' Every mapping query below is limited to this option and its label_id 2.
        Const Rows As String = " FROM label_options_mapping WHERE label_option_id = 933 AND label_id = 2"
        ' Items 0, 4 and 6 are selected together; the selected list gets them in the same order,
        ' numbered 1 to 3.
        For Each i As Integer In {0, 4, 6}
            m.lvAvailable.Items(i).Selected = True
        Next
        m.btnSelect.PerformClick()
        ' In the selected list, subitem 2 holds the description and subitem 3 holds the sequence.
        Assert.AreEqual("First Name,Address,DOB", String.Join(",", m.lvSelected.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text)))
        Assert.AreEqual("1,2,3", String.Join(",", m.lvSelected.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text)))
        ' Select writes the mapping rows straight away, with no separate save.
        Assert.AreEqual(3, Scalar("SELECT COUNT(*)" & Rows))
        ' Up on the third row (DOB, sequence 3) swaps it with Address: DOB becomes 2 and Address
        ' 3.
        m.lvSelected.Items(2).Selected = True
        m.btnUp.PerformClick()
        Assert.AreEqual(2, Scalar("SELECT seq_no" & Rows & " AND description = 'DOB'"))
        Assert.AreEqual(3, Scalar("SELECT seq_no" & Rows & " AND description = 'Address'"))
        ' The earlier selection is cleared so only the first row moves; that row is First Name,
        ' and Down swaps it with DOB, leaving DOB at 1.
        m.lvSelected.SelectedItems.Clear()
        m.lvSelected.Items(0).Selected = True
        m.btnDown.PerformClick()
        Assert.AreEqual(1, Scalar("SELECT seq_no" & Rows & " AND description = 'DOB'"))
        ' The first row is now DOB. Unselecting it deletes its mapping row and renumbers the rest,
        ' so First Name goes from 2 to 1 and Address from 3 to 2.
        m.lvSelected.SelectedItems.Clear()
        m.lvSelected.Items(0).Selected = True
        m.btnUnSelect.PerformClick()
        Assert.AreEqual(0, Scalar("SELECT COUNT(*)" & Rows & " AND description = 'DOB'"))
        Assert.AreEqual(1, Scalar("SELECT seq_no" & Rows & " AND description = 'First Name'"))
        Assert.AreEqual(2, Scalar("SELECT seq_no" & Rows & " AND description = 'Address'"))
        Assert.AreEqual(2, m.lvSelected.Items.Count)
        m.Close()
        f.Close()
    End Sub

End Class
