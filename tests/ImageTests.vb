' Image disciplines, their areas, area options and the option types mapped to them, translations,
' and the two copy jobs, each opened the way the program opens it.
Public Class ImageTests

    ''' <summary>
    ''' Runs after every test. The kiosk flag goes back to False because some tests turn it on to
    ''' show the language buttons. Every open form whose type name starts with "Image" is closed, so
    ''' no screen from one test is still open in the next. ToList copies the forms first: closing a
    ''' form removes it from Application.OpenForms, and changing that collection while the query is
    ''' still reading it would throw.
    ''' </summary>
    <TearDown>
    Public Sub CloseScreens()
        gEnableKioskLanguageSelect = False
        For Each f As Form In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.GetType().Name.StartsWith("Image")).ToList()
            f.Close()
        Next
    End Sub

#Region " Helpers "

    ''' <summary>
    ''' Seeds an active area under image_id 1, the Chiropractic discipline that OpenAreas opens, so
    ''' the area shows in that list. The body side is always Left, which is why the copy screen
    ''' lists such areas as "Left - description".
    ''' </summary>
    Private Shared Sub AddArea(ByVal id As Integer, ByVal description As String)
        Scalar("insert into image_areas (image_id, image_areas_id, description, status, body_side) values (1, @id, @d, 'Active', 'Left')", P("@id", id), P("@d", description))
    End Sub

    ''' <summary>
    ''' Seeds an option of an area under image_id 1. The option_type text is the group that decides
    ''' which option types the mapping screen offers: "Symptom" gives Numbness, Pain and Stiffness,
    ''' and "Quality" gives Burning, Dull and Sharp.
    ''' </summary>
    Private Shared Sub AddOption(ByVal areaId As Integer, ByVal optionId As Integer, ByVal description As String, ByVal optionType As String)
        Scalar("insert into image_areas_options (image_id, image_areas_id, option_id, description, option_type) values (1, @a, @o, @d, @t)", P("@a", areaId), P("@o", optionId), P("@d", description), P("@t", optionType))
    End Sub

    ''' <summary>
    ''' Maps an option to one option type at a given position; sequence_no is what the mapping
    ''' screen and the Copy To job order by and append after.
    ''' </summary>
    Private Shared Sub AddLink(ByVal optionId As Integer, ByVal optionTypeId As Integer, ByVal seq As Integer)
        Scalar("insert into image_areas_options_types (option_id, option_type_id, sequence_no, row_version) values (@o, @t, @s, 1)", P("@o", optionId), P("@t", optionTypeId), P("@s", seq))
    End Sub

    ' Selects the rows of a list whose column holds one of the texts.
    Private Shared Sub SelectRows(ByVal lv As ListView, ByVal column As Integer, ByVal ParamArray texts() As String)
        ' Clearing first leaves only the named rows selected, so a selection from an earlier step
        ' cannot reach the button pressed next. Matching is exact on the chosen column's text, and
        ' column 0 is the item's own text.
        lv.SelectedItems.Clear()
        For Each item As ListViewItem In lv.Items
            If texts.Contains(item.SubItems(column).Text) Then item.Selected = True
        Next
    End Sub

    Private Shared Function Texts(ByVal lv As ListView, ByVal column As Integer) As List(Of String)
        ' Returns one column's texts in display order, so tests can assert on ordering as well as
        ' on content.
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).ToList()
    End Function

    ' A user's double-click on a control.
    Private Shared Sub DoubleClick(ByVal ctl As Control)
        ' OnDoubleClick is protected, so it is reached by reflection. It raises the control's
        ' DoubleClick event without any mouse position, so the handler acts on whatever rows are
        ' already selected.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ' Runs an action that shows a modal dialog (file or colour) and answers the dialog as a user would,
    ' through its controls.
    Private Shared Sub AnsweringDialog(ByVal answer As Action(Of List(Of Control)), ByVal action As Action)
        ' A Windows Forms timer ticks on the UI thread through the message loop. The modal
        ' dialog's own loop keeps that loop running while action is blocked inside the dialog, so
        ' the dialog can be answered without a second thread. The timer polls every 200 ms.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' Until the dialog is up no form is modal, so the tick returns
                                   ' and polling goes on.
                                   Dim dialog As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Modal)
                                   If dialog Is Nothing Then Exit Sub
                                   ' The timer is stopped before answering, so a later tick cannot
                                   ' answer this dialog again or answer a following one.
                                   timer.Stop()
                                   Dim all As New List(Of Control)
                                   ' A depth-first walk that gathers the dialog and every nested
                                   ' control, because its name box and buttons sit inside child
                                   ' containers.
                                   Dim walk As Action(Of Control) = Sub(c)
                                                                        all.Add(c)
                                                                        For Each child As Control In c.Controls
                                                                            walk(child)
                                                                        Next
                                                                    End Sub
                                   walk(dialog)
                                   answer(all)
                               End Sub
        ' The timer is started before action because action does not return until the dialog is
        ' closed. The Finally disposes the timer even when action throws, so no polling carries
        ' into later tests.
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    Private Shared Function Labelled(ByVal all As List(Of Control), ByVal text As String) As Button
        ' Ampersands are stripped so that a mnemonic caption such as "&Open" matches "Open". First
        ' throws when no button matches, which fails the test at this point.
        Return all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text)
    End Function

    ' Images menu, Disciplines, with one discipline selected.
    Private Shared Function OpenDisciplines(ByVal description As String) As ImageDiscipline
        ' Column 1 holds the description and column 0 the id. The selected row is the one that
        ' Edit and a double-click act on.
        Dim f As ImageDiscipline = OpenFromMenu(Of ImageDiscipline)(TestHost.Main.miDisciplines)
        SelectRows(f.lvImage, 1, description)
        Return f
    End Function

    ' Disciplines, Chiropractic, Image Areas.
    Private Shared Function OpenAreas() As ImageArea
        ' Chiropractic is image_id 1, the discipline the seeding helpers write to, so seeded areas
        ' appear in the list this opens.
        OpenDisciplines("Chiropractic").pbImageAreas.PerformClick()
        Return Newest(Of ImageArea)()
    End Function

    ' Image Areas, one area selected, Area Options.
    Private Shared Function OpenAreaOptions(ByVal area As String) As ImageAreaOptions
        ' Follows the same path a user takes: the discipline, then its areas, then one area's
        ' options.
        Dim areas As ImageArea = OpenAreas()
        SelectRows(areas.lvImageArea, 1, area)
        areas.pbAreaOptions.PerformClick()
        Return Newest(Of ImageAreaOptions)()
    End Function

    ' Disciplines, Option Types.
    Private Shared Function OpenOptionTypes() As ImageOptionTypes
        ' Option types are reached from the discipline list with Chiropractic selected.
        OpenDisciplines("Chiropractic").pbConfigTypes.PerformClick()
        Return Newest(Of ImageOptionTypes)()
    End Function

#End Region

#Region " Disciplines "

    <Test>
    Public Sub DisciplinesListAndEditSavesDescription()
        ' Physical Therapy is image_id 2, as the edit form's id box shows below. New is hidden, so
        ' disciplines are only listed and edited here.
        Dim list As ImageDiscipline = OpenDisciplines("Physical Therapy")
        Assert.That(Texts(list.lvImage, 1), Has.Member("Chiropractic").And.Member("Massage Therapy"))
        Assert.IsFalse(list.pbNew.Visible)
        DoubleClick(list.lvImage)
        Dim edit As ImageDisciplineEdit = Newest(Of ImageDisciplineEdit)()
        Assert.AreEqual("2", edit.txtImageId.Text)
        Assert.AreEqual("Physical Therapy", edit.txtDescription.Text)
        edit.txtDescription.Text = "Physical Therapy Test"
        edit.Save()
        Assert.AreEqual("Physical Therapy Test", Scalar("select description from image_discipline where image_id = 2"))
        ' The list is reloaded after the save, so the new description shows without reopening the
        ' screen.
        Assert.That(Texts(list.lvImage, 1), Has.Member("Physical Therapy Test"))
    End Sub

    <Test>
    Public Sub DisciplineWithoutDescriptionIsNotSaved()
        ' Massage Therapy is image_id 3. After the refused save its stored description is
        ' unchanged.
        OpenDisciplines("Massage Therapy").pbEdit.PerformClick()
        Dim edit As ImageDisciplineEdit = Newest(Of ImageDisciplineEdit)()
        edit.txtDescription.Text = ""
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() edit.Save())
        Assert.That(shown, Has.Member("Please enter a value for the Description field."))
        Assert.AreEqual("Massage Therapy", Scalar("select description from image_discipline where image_id = 3"))
    End Sub

    <Test>
    Public Sub PickedImageFileIsSavedAsTheDisciplinesFile()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "test-spine.png")
        ' A real file is written so the dialog's Open has an existing path to accept. Only the
        ' path is checked afterwards.
        IO.File.WriteAllBytes(file, New Byte() {0})
        OpenDisciplines("Chiropractic").pbEdit.PerformClick()
        Dim edit As ImageDisciplineEdit = Newest(Of ImageDisciplineEdit)()
        ' Types the path into the file dialog's name box and presses Open.
        AnsweringDialog(Sub(all)
                            ' The file name box of the open dialog is the combo box with DropDown
                            ' style; the full path typed there comes back as the chosen file.
                            all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                            Labelled(all, "Open").PerformClick()
                        End Sub, Sub() edit.SwFileOpen1.PerformClick())
        ' The chosen path is copied into SwTextBox1 and then saved as image_file_name for image_id
        ' 1, Chiropractic.
        Assert.AreEqual(file, edit.SwTextBox1.Text)
        edit.Save()
        Assert.AreEqual(file, Scalar("select image_file_name from image_discipline where image_id = 1"))
    End Sub

#End Region

#Region " Areas "

    <Test>
    Public Sub NewAreaIsAUserAreaWithDefaultCoordinatesAndColour()
        Dim areas As ImageArea = OpenAreas()
        Assert.AreEqual("Chiropractic", areas.txtDiscipline.Text)
        ' Copy stays hidden when the list is opened from the discipline screen. It shows only on
        ' the Copy To path tested further down.
        Assert.IsFalse(areas.pbCopy.Visible)
        Assert.That(Texts(areas.lvImageArea, 1), Has.Member("Head"))
        areas.pbNew.PerformClick()
        Dim edit As ImageAreaEdit = Newest(Of ImageAreaEdit)()
        Assert.AreEqual("Add New Custom Complaint", edit.Text)
        edit.txtDescription.Text = "Test Left Wrist"
        edit.txtToolTip.Text = "Wrist"
        edit.Save()
        ' A new area is user-defined: its id is below zero, and it gets coordinates "1" and
        ' selected_color -1 by default. Its list row shows the id as text and has a LightGray
        ' background.
        Dim id As Integer = CInt(Scalar("select image_areas_id from image_areas where description = 'Test Left Wrist'"))
        Assert.Less(id, 0)
        Assert.AreEqual("1", Scalar("select coordinates from image_areas where image_areas_id = @id", P("@id", id)))
        Assert.AreEqual(-1, Scalar("select selected_color from image_areas where image_areas_id = @id", P("@id", id)))
        Dim row As ListViewItem = areas.lvImageArea.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = "Test Left Wrist")
        Assert.AreEqual(id.ToString, row.Text)
        Assert.AreEqual(Color.LightGray, row.BackColor)
    End Sub

    <Test>
    Public Sub EditAreaShowsColourAndSavesUserAreaAsInActive()
        ' Seeds a user area with a negative id and red stored as its ARGB integer. The edit form
        ' shows the stored colour as the colour box's background.
        Scalar("insert into image_areas (image_id, image_areas_id, description, coordinates, selected_color, status) values (1, -9101, 'Test Elbow', '1', @c, 'Active')", P("@c", Color.Red.ToArgb))
        Dim areas As ImageArea = OpenAreas()
        SelectRows(areas.lvImageArea, 1, "Test Elbow")
        DoubleClick(areas.lvImageArea)
        Dim edit As ImageAreaEdit = Newest(Of ImageAreaEdit)()
        Assert.AreEqual("Test Elbow", edit.txtDescription.Text)
        Assert.AreEqual(Color.Red.ToArgb, edit.txtSelectedColor.BackColor.ToArgb)
        edit.txtToolTip.Text = "Elbow tip"
        ' A user area may be set InActive; the next test shows that a built-in one may not.
        edit.cmbStatus.SelectedValue = "InActive"
        edit.Save()
        Assert.AreEqual("Elbow tip", Scalar("select tooltip_text from image_areas where image_areas_id = -9101"))
        Assert.AreEqual("InActive", Scalar("select status from image_areas where image_areas_id = -9101"))
    End Sub

    <Test>
    Public Sub BuiltInAreaCannotBeSetInActive()
        Dim areas As ImageArea = OpenAreas()
        ' Neck is built-in area 2 of image 1. The refused change leaves its status Active.
        SelectRows(areas.lvImageArea, 1, "Neck")
        areas.pbEdit.PerformClick()
        Dim edit As ImageAreaEdit = Newest(Of ImageAreaEdit)()
        edit.cmbStatus.SelectedValue = "InActive"
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() edit.Save())
        Assert.That(shown, Has.Member("You may only set User Defined Areas/Complaints to an InActive state."))
        Assert.AreEqual("Active", Scalar("select status from image_areas where image_id = 1 and image_areas_id = 2"))
    End Sub

    <Test>
    Public Sub PickColourStoresTheChosenColour()
        Dim areas As ImageArea = OpenAreas()
        SelectRows(areas.lvImageArea, 1, "Mid Back")
        areas.pbEdit.PerformClick()
        Dim edit As ImageAreaEdit = Newest(Of ImageAreaEdit)()
        ' Setting the dialog's colour beforehand means pressing OK returns Blue without choosing a
        ' swatch.
        edit.ColorDialog1.Color = Color.Blue
        ' The hidden button's handler, answered with OK in the colour dialog.
        AnsweringDialog(Sub(all) Labelled(all, "OK").PerformClick(),
                        Sub() GetType(ImageAreaEdit).GetMethod("SwButton1_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(edit, New Object() {edit.SwButton1, EventArgs.Empty}))
        ' The chosen colour is kept as its ARGB integer, as text in the form and as a number in
        ' selected_color. Mid Back is area 4.
        Assert.AreEqual(Color.Blue.ToArgb.ToString, edit.txtSelectedColor.Text)
        edit.Save()
        Assert.AreEqual(Color.Blue.ToArgb, Scalar("select selected_color from image_areas where image_id = 1 and image_areas_id = 4"))
    End Sub

    <Test>
    Public Sub AreaTranslationIsSavedAndFlagged()
        AddArea(9201, "Test Ankle")
        ' Makes the language button visible; TearDown turns the flag off again.
        gEnableKioskLanguageSelect = True
        Dim areas As ImageArea = OpenAreas()
        Assert.IsTrue(areas.pbLanguage.Visible)
        SelectRows(areas.lvImageArea, 1, "Test Ankle")
        areas.pbLanguage.PerformClick()
        Dim langs As ImageAreaTranslations = Newest(Of ImageAreaTranslations)()
        ' Column 2 flags whether a translation exists. Exactly one other language is listed, and
        ' it has no translation yet.
        Assert.AreEqual(New List(Of String) From {"N"}, Texts(langs.lvLanguages, 2))
        DoubleClick(langs.lvLanguages)
        Dim edit As ImageAreaEdit = Newest(Of ImageAreaEdit)()
        Assert.IsTrue(edit.txtTranslation.Visible)
        Assert.AreEqual("Test Ankle", edit.txtDescription.Text)
        edit.txtTranslation.Text = "Test Tobillo"
        edit.Save()
        ' The translation goes to image_areas_translations under language 2 and the area's own
        ' description is kept. The list's flag turns to Y once the save reloads it.
        Assert.AreEqual("Test Tobillo", Scalar("select description from image_areas_translations where image_id = 1 and image_areas_id = 9201 and language_id = 2"))
        Assert.AreEqual("Test Ankle", Scalar("select description from image_areas where image_areas_id = 9201"))
        Assert.AreEqual(New List(Of String) From {"Y"}, Texts(langs.lvLanguages, 2))
    End Sub

#End Region

#Region " Area options and their option types "

    <Test>
    Public Sub NewAreaOptionTakesItsTypeAsNameAndIsListed()
        AddArea(9301, "Test Hand")
        Dim options As ImageAreaOptions = OpenAreaOptions("Test Hand")
        Assert.AreEqual("Test Hand", options.txtImageArea.Text)
        options.pbNew.PerformClick()
        Dim edit As ImageAreaOptionsEdit = Newest(Of ImageAreaOptionsEdit)()
        ' Choosing a type fills the option's name with the type text.
        edit.cmbOptionType.SelectedValue = "Severity"
        Assert.AreEqual("Severity", edit.txtDescription.Text)
        edit.Save()
        Assert.AreEqual("Severity", Scalar("select option_type from image_areas_options where image_areas_id = 9301"))
        ' Options get a key above zero, unlike the user areas created earlier.
        Assert.Greater(CInt(Scalar("select option_id from image_areas_options where image_areas_id = 9301")), 0)
        Assert.AreEqual(New List(Of String) From {"Severity"}, Texts(options.lvAreaOptions, 1))
    End Sub

    <Test>
    Public Sub AreaOptionWithoutNameOrTypeIsNotSaved()
        AddArea(9302, "Test Foot")
        Dim options As ImageAreaOptions = OpenAreaOptions("Test Foot")
        options.pbNew.PerformClick()
        Dim edit As ImageAreaOptionsEdit = Newest(Of ImageAreaOptionsEdit)()
        ' Index -1 clears the type. The name is still empty, so a single message names both fields
        ' and no row is written.
        edit.cmbOptionType.SelectedIndex = -1
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() edit.Save())
        Assert.That(shown.Single(), Does.Contain("Option Name").And.Contain("Option Type"))
        Assert.AreEqual(0, Scalar("select count(*) from image_areas_options where image_areas_id = 9302"))
    End Sub

    <Test>
    Public Sub EditAreaOptionSavesName()
        AddArea(9303, "Test Thumb")
        AddOption(9303, 93031, "Test Thumb pain", "Symptom")
        Dim options As ImageAreaOptions = OpenAreaOptions("Test Thumb")
        DoubleClick(options.lvAreaOptions)
        Dim edit As ImageAreaOptionsEdit = Newest(Of ImageAreaOptionsEdit)()
        Assert.AreEqual("Test Thumb pain", edit.txtDescription.Text)
        edit.txtDescription.Text = "Test Thumb ache"
        edit.Save()
        Assert.AreEqual("Test Thumb ache", Scalar("select description from image_areas_options where option_id = 93031"))
        ' The options list reloads with the new name after the save.
        Assert.AreEqual(New List(Of String) From {"Test Thumb ache"}, Texts(options.lvAreaOptions, 1))
    End Sub

    <Test>
    Public Sub OptionTypesAreMappedOrderedAndUnmapped()
        AddArea(9401, "Test Calf")
        AddOption(9401, 94011, "Test Calf quality", "Quality")
        AddOption(9401, 94012, "Test Calf symptom", "Symptom")
        Dim options As ImageAreaOptions = OpenAreaOptions("Test Calf")
        SelectRows(options.lvAreaOptions, 1, "Test Calf symptom")
        options.pbAreaOptions.PerformClick()
        Dim types As ImageAreaOptionTypes = Newest(Of ImageAreaOptionTypes)()
        Assert.AreEqual("Test Calf symptom", types.cmbOptions.Text)
        ' A Symptom option is offered the Symptom types, listed as Numbness, Pain, Stiffness.
        Assert.AreEqual(New List(Of String) From {"Numbness", "Pain", "Stiffness"}, Texts(types.lvOptionTypesAvailable, 1))
        ' Map all three: sequence 1, 2, 3 in list order.
        SelectRows(types.lvOptionTypesAvailable, 1, "Numbness", "Pain", "Stiffness")
        types.btnSelect.PerformClick()
        Assert.AreEqual(New List(Of String) From {"Numbness", "Pain", "Stiffness"}, Texts(types.lvOptionTypesSelected, 2))
        ' Mapped types leave the available list.
        Assert.AreEqual(0, types.lvOptionTypesAvailable.Items.Count)
        ' Up on Pain swaps it with Numbness.
        SelectRows(types.lvOptionTypesSelected, 2, "Pain")
        types.btnUp.PerformClick()
        Assert.AreEqual(New List(Of String) From {"Pain", "Numbness", "Stiffness"}, Texts(types.lvOptionTypesSelected, 2))
        ' Down on Numbness swaps it with Stiffness.
        SelectRows(types.lvOptionTypesSelected, 2, "Numbness")
        types.BtnDown.PerformClick()
        Assert.AreEqual(New List(Of String) From {"Pain", "Stiffness", "Numbness"}, Texts(types.lvOptionTypesSelected, 2))
        ' Unmapping Stiffness closes the gap.
        SelectRows(types.lvOptionTypesSelected, 2, "Stiffness")
        types.btnUnSelect.PerformClick()
        ' Trace: mapping gives Numbness 1, Pain 2, Stiffness 3. Up gives Pain 1, Numbness 2,
        ' Stiffness 3. Down gives Pain 1, Stiffness 2, Numbness 3. Removing Stiffness (type 5)
        ' renumbers Numbness (type 6) from 3 to 2, and Stiffness returns to the available list.
        Assert.AreEqual(2, Scalar("select sequence_no from image_areas_options_types where option_id = 94012 and option_type_id = 6"))
        Assert.AreEqual(0, Scalar("select count(*) from image_areas_options_types where option_id = 94012 and option_type_id = 5"))
        Assert.AreEqual(New List(Of String) From {"Stiffness"}, Texts(types.lvOptionTypesAvailable, 1))
        ' Switching option lists that option's types.
        types.cmbOptions.SelectedIndex = types.cmbOptions.Items.IndexOf("Test Calf quality")
        ' The Quality option has no mappings, so nothing is selected and all three Quality types
        ' are available.
        Assert.AreEqual(0, types.lvOptionTypesSelected.Items.Count)
        Assert.AreEqual(New List(Of String) From {"Burning", "Dull", "Sharp"}, Texts(types.lvOptionTypesAvailable, 1))
    End Sub

#End Region

#Region " Option types "

    <Test>
    Public Sub NewOptionTypeIsSavedAndListedWithoutSiteTypes()
        Dim list As ImageOptionTypes = OpenOptionTypes()
        ' Column 1 holds the type group and column 2 the description; no type of the Site group is
        ' listed.
        Assert.That(Texts(list.lvOptionTypes, 1), Has.No.Member("Site"))
        list.pbNew.PerformClick()
        Dim edit As ImageOptionTypesEdit = Newest(Of ImageOptionTypesEdit)()
        edit.cmbOptions.SelectedValue = "Severity"
        edit.txtDescription.Text = "Test Extreme"
        edit.txtPrint1.Text = "extreme"
        edit.txtPrint2.Text = "extreme in severity"
        edit.txtPrint3.Text = "extreme"
        edit.Save()
        Assert.AreEqual("Severity", Scalar("select option_type from image_option_types where description = 'Test Extreme'"))
        ' The new id lies above 17, the id of the seeded Non-radiating type used further down.
        Assert.Greater(CInt(Scalar("select option_type_id from image_option_types where description = 'Test Extreme'")), 17)
        Assert.That(Texts(list.lvOptionTypes, 2), Has.Member("Test Extreme"))
    End Sub

    <Test>
    Public Sub OptionTypeWithoutPrintTextsIsNotSaved()
        OpenOptionTypes().pbNew.PerformClick()
        Dim edit As ImageOptionTypesEdit = Newest(Of ImageOptionTypesEdit)()
        edit.cmbOptions.SelectedValue = "Severity"
        edit.txtDescription.Text = "Test Unprinted"
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() edit.Save())
        ' All three missing print texts are named in a single message, and no row is written.
        Assert.That(shown.Single(), Does.Contain("Print 1").And.Contain("Print 2").And.Contain("Print 3"))
        Assert.AreEqual(0, Scalar("select count(*) from image_option_types where description = 'Test Unprinted'"))
    End Sub

    <Test>
    Public Sub EditOptionTypeSavesPrintText()
        Dim list As ImageOptionTypes = OpenOptionTypes()
        ' Occasional is type 13, in the Frequency group.
        SelectRows(list.lvOptionTypes, 2, "Occasional")
        DoubleClick(list.lvOptionTypes)
        Dim edit As ImageOptionTypesEdit = Newest(Of ImageOptionTypesEdit)()
        Assert.AreEqual("Frequency", edit.cmbOptions.Text)
        Assert.AreEqual("occasional", edit.txtPrint1.Text)
        edit.txtPrint1.Text = "now and then"
        edit.Save()
        Assert.AreEqual("now and then", Scalar("select print_desc1 from image_option_types where option_type_id = 13"))
    End Sub

    <Test>
    Public Sub OptionTypeTranslationIsSaved()
        gEnableKioskLanguageSelect = True
        Dim list As ImageOptionTypes = OpenOptionTypes()
        SelectRows(list.lvOptionTypes, 2, "Non-radiating")
        ' Option types use the same translation list screen as areas.
        list.pbLanguage.PerformClick()
        Dim langs As ImageAreaTranslations = Newest(Of ImageAreaTranslations)()
        Assert.AreEqual(New List(Of String) From {"N"}, Texts(langs.lvLanguages, 2))
        SelectRows(langs.lvLanguages, 2, "N")
        langs.pbConfig.PerformClick()
        Dim edit As ImageOptionTypesEdit = Newest(Of ImageOptionTypesEdit)()
        ' Opened from the translation list, the edit form hides the print texts and shows the
        ' type's group.
        Assert.IsFalse(edit.txtPrint1.Visible)
        Assert.AreEqual("Radiation", edit.cmbOptions.Text)
        edit.txtTranslation.Text = "Test sin irradiacion"
        edit.Save()
        ' The translation is saved under type 17, language 2, and the list's flag turns to Y.
        Assert.AreEqual("Test sin irradiacion", Scalar("select description from image_option_translations where option_type_id = 17 and language_id = 2"))
        Assert.AreEqual(New List(Of String) From {"Y"}, Texts(langs.lvLanguages, 2))
    End Sub

    <Test>
    Public Sub CopyToLinksSelectedTypesToAreasThatHaveAnOptionOfTheirType()
        AddArea(9501, "Test Copy has")
        AddArea(9502, "Test Copy lacks")
        AddOption(9501, 95011, "Test Copy quality", "Quality")
        ' Option 95011 already has type 9 at sequence 1.
        AddLink(95011, 9, 1)
        Dim list As ImageOptionTypes = OpenOptionTypes()
        SelectRows(list.lvOptionTypes, 2, "Sharp", "Dull")
        list.pbCopyTo.PerformClick()
        Dim areas As ImageArea = Newest(Of ImageArea)()
        Assert.AreEqual("Chiropractic", areas.txtDiscipline.Text)
        ' Opened by Copy To, the area list shows Copy and hides Edit.
        Assert.IsTrue(areas.pbCopy.Visible)
        Assert.IsFalse(areas.pbEdit.Visible)
        SelectRows(areas.lvImageArea, 1, "Test Copy lacks", "Test Copy has")
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() areas.pbCopy.PerformClick())
        Assert.IsEmpty(shown)
        ' Dull (8) comes before Sharp (7) in the list, so it is linked first.
        Assert.AreEqual(2, Scalar("select sequence_no from image_areas_options_types where option_id = 95011 and option_type_id = 8"))
        ' New links are appended after the existing sequence 1, so Dull gets 2 and Sharp 3. The
        ' area with no option gets no link and no new option, and no message is shown.
        Assert.AreEqual(3, Scalar("select sequence_no from image_areas_options_types where option_id = 95011 and option_type_id = 7"))
        Assert.AreEqual(0, Scalar("select count(*) from image_areas_options where image_areas_id = 9502"))
    End Sub

#End Region

#Region " Area option copy "

    <Test>
    Public Sub CopyAreaOptionsCopiesOptionsWithTheirTypes()
        AddArea(9601, "Test From area")
        AddArea(9602, "Test To area")
        AddOption(9601, 96011, "Test Burn", "Quality")
        AddLink(96011, 9, 1)
        AddLink(96011, 7, 2)
        Dim f As ImageAreaOptionCopy = OpenFromMenu(Of ImageAreaOptionCopy)(TestHost.Main.miImageAreaOptionCopy)
        ' Each entry reads body side, a dash, then the description; built-in Head is on the Center
        ' side. Both lists hold the same number of areas.
        Assert.That(f.cmbFrom.Items, Has.Member("Left - Test From area").And.Member("Center - Head"))
        Assert.AreEqual(f.cmbFrom.Items.Count, f.cmbTo.Items.Count)
        f.cmbFrom.SelectedIndex = f.cmbFrom.Items.IndexOf("Left - Test From area")
        f.cmbTo.SelectedIndex = f.cmbTo.Items.IndexOf("Left - Test To area")
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() f.pbCopy.PerformClick())
        Assert.AreEqual(New List(Of String) From {"1 option(s) copied."}, shown)
        ' The copy is a new option with its own id under the target area, with the same
        ' description and type. Its type links keep their sequence, 9 at 1 and 7 at 2, and the
        ' source option stays.
        Dim newId As Integer = CInt(Scalar("select option_id from image_areas_options where image_id = 1 and image_areas_id = 9602 and description = 'Test Burn' and option_type = 'Quality'"))
        Assert.AreNotEqual(96011, newId)
        Assert.AreEqual(1, Scalar("select sequence_no from image_areas_options_types where option_id = @o and option_type_id = 9", P("@o", newId)))
        Assert.AreEqual(2, Scalar("select sequence_no from image_areas_options_types where option_id = @o and option_type_id = 7", P("@o", newId)))
        Assert.AreEqual(1, Scalar("select count(*) from image_areas_options where image_areas_id = 9601"))
    End Sub

    <Test>
    Public Sub CopyAreaOptionsAsksForBothAreas()
        Dim f As ImageAreaOptionCopy = OpenFromMenu(Of ImageAreaOptionCopy)(TestHost.Main.miImageAreaOptionCopy)
        ' Only From is chosen, so the copy is refused with one message.
        f.cmbFrom.SelectedIndex = 0
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() f.pbCopy.PerformClick())
        Assert.AreEqual(New List(Of String) From {"Please select a From and a To area before pressing Copy"}, shown)
    End Sub

#End Region

End Class
