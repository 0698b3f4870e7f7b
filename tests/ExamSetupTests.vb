' Exercises and their protocol areas, subluxation areas and listings with their mapping, and the
' ortho areas with their tests: each list opened from the main menu, its other screens opened the
' way the list opens them, and the rows read back.
Public Class ExamSetupTests

    ''' <summary>
    ''' Finds the row whose first-column text equals the id after CStr, so it accepts an Integer
    ''' literal or the Object returned by Scalar alike. First throws when no row matches, so a
    ''' missing row fails the calling test instead of returning Nothing.
    ''' </summary>
    Private Shared Function Row(ByVal lv As ListView, ByVal id As Object) As ListViewItem
        Return lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = CStr(id))
    End Function

#Region " Exercises "

    <Test>
    Public Sub ExercisesListByDescriptionWithUnitsAndStatus()
        ' The two rows are inserted in reverse id order, with descriptions chosen so that listing
        ' by description puts 1401 ("Alpha") before 1402 ("Zeta"). Row 1401 has NULL units, to
        ' check how an empty unit is shown.
        Scalar("INSERT INTO exercises (exercise_id, description, status, units) VALUES (1402, 'Test Zeta stretch', 'Active', 'Sets'), (1401, 'Test Alpha curl', 'InActive', NULL)")
        Dim f As Exercises = OpenFromMenu(Of Exercises)(TestHost.Main.miExercises)
        Dim order As List(Of String) = Ids(f.lvExercises)
        Assert.Less(order.IndexOf("1401"), order.IndexOf("1402"))
        Dim z As ListViewItem = Row(f.lvExercises, 1402)
        ' Sub-items 1 to 3 hold description, units and status, in that order; later tests rely on
        ' the same column layout.
        Assert.AreEqual({"Test Zeta stretch", "Sets", "Active"}, {z.SubItems(1).Text, z.SubItems(2).Text, z.SubItems(3).Text})
        ' A NULL unit in the table comes back as an empty sub-item, not as the text of a null.
        Assert.AreEqual("", Row(f.lvExercises, 1401).SubItems(2).Text)
        f.Close()
    End Sub

    <Test>
    Public Sub NewExerciseOpensActiveAndSavesNewUnit()
        Dim f As Exercises = OpenFromMenu(Of Exercises)(TestHost.Main.miExercises)
        ' The New button is expected to open the edit form as a separate window, so it is fetched
        ' afterwards with Newest rather than returned by the click.
        f.pbNew.PerformClick()
        Dim e As ExercisesEdit = Newest(Of ExercisesEdit)()
        Assert.AreEqual("Add New Exercise", e.Text)
        Assert.AreEqual("Active", e.cmbStatus.Text)
        ' DropDown style lets the user type a unit that is not yet in the list, which is how
        ' "Breaths" is entered below.
        Assert.AreEqual(ComboBoxStyle.DropDown, e.cmbUnits.DropDownStyle)
        e.txtDescription.Text = "Test Wall push"
        e.cmbUnits.Text = "Breaths"
        ' An empty result from SaveForm is expected on a successful save; the refusal tests below
        ' expect the validation text there instead.
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT exercise_id FROM exercises WHERE description = 'Test Wall push'")
        Assert.IsNotNull(id)
        Assert.AreEqual("Breaths", Scalar("SELECT units FROM exercises WHERE exercise_id = @id", P("@id", id)))
        Assert.AreEqual("Active", Scalar("SELECT status FROM exercises WHERE exercise_id = @id", P("@id", id)))
        ' After the save, the typed unit is expected among the combo's items; FindStringExact
        ' returns -1 when it is absent.
        Assert.AreNotEqual(-1, e.cmbUnits.FindStringExact("Breaths"))
        ' The list form is expected to have refreshed while the edit form is still open, since the
        ' new row is found by its id.
        Assert.AreEqual("Breaths", Row(f.lvExercises, id).SubItems(2).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub EditExerciseRestoresStoredUnitAndSaves()
        Scalar("INSERT INTO exercises (exercise_id, description, status, units) VALUES (1403, 'Test Bridge', 'Active', 'Holds')")
        Dim f As Exercises = OpenFromMenu(Of Exercises)(TestHost.Main.miExercises)
        SelectId(f.lvExercises, 1403)
        f.pbEdit.PerformClick()
        Dim e As ExercisesEdit = Newest(Of ExercisesEdit)()
        ' The edit title carries a trailing space and is compared exactly.
        Assert.AreEqual("Edit Existing Exercise ", e.Text)
        Assert.AreEqual("Test Bridge", e.txtDescription.Text)
        ' The stored unit "Holds" is expected to be restored into the combo text even though it
        ' was only ever written straight into the table.
        Assert.AreEqual("Holds", e.cmbUnits.Text)
        e.cmbUnits.Text = "Minutes"
        e.cmbStatus.Text = "InActive"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("Minutes", Scalar("SELECT units FROM exercises WHERE exercise_id = 1403"))
        Assert.AreEqual("InActive", Scalar("SELECT status FROM exercises WHERE exercise_id = 1403"))
        ' Column 3 is the status, so this checks that the list row was rewritten after the edit
        ' was saved.
        Assert.AreEqual("InActive", Row(f.lvExercises, 1403).SubItems(3).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub ExerciseWithoutDescriptionIsRefused()
        Dim f As Exercises = OpenFromMenu(Of Exercises)(TestHost.Main.miExercises)
        f.pbNew.PerformClick()
        Dim e As ExercisesEdit = Newest(Of ExercisesEdit)()
        ' A marker unit is typed so the count query can prove that no row was inserted when the
        ' save was refused.
        e.cmbUnits.Text = "Test none"
        CollectionAssert.AreEqual({"Please enter a value for the Description field."}, SaveForm(e))
        Assert.AreEqual(0, Scalar("SELECT COUNT(*) FROM exercises WHERE units = 'Test none'"))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub ExerciseEditWithoutSelectionAsksForRow()
        Dim f As Exercises = OpenFromMenu(Of Exercises)(TestHost.Main.miExercises)
        f.lvExercises.SelectedItems.Clear()
        ' Edit with nothing selected raises a message box. Answering dismisses it with OK and
        ' returns its text for comparison.
        CollectionAssert.AreEqual({"Please select a row before pressing Edit"}, Answering(DialogResult.OK, Sub() f.pbEdit.PerformClick()))
        f.Close()
    End Sub

#End Region

#Region " Protocol areas and their exercises "

    ' Two areas mapped (seq_no_activity 901, 902), one not; exercises 1411-1413.
    Private Shared Sub SeedAreas()
        ' Mapping rows are deleted before the areas and exercises they refer to, so the seed
        ' starts from the same state on every run.
        Scalar("DELETE FROM exercises_area_mapping WHERE treatment_area_id BETWEEN 1411 AND 1413")
        Scalar("DELETE FROM treatment_area WHERE treatment_area_id BETWEEN 1411 AND 1413")
        Scalar("DELETE FROM exercises WHERE exercise_id BETWEEN 1411 AND 1413")
        ' Areas 1411 and 1412 get activity sequences 901 and 902. Area 1413 is in another category
        ' and is given no mapping, so it is the unmapped case in the tests below.
        Scalar("INSERT INTO treatment_area (treatment_area_id, area, treatment_area_cat_id, seq_no, seq_no_activity) VALUES (1411, 'Test Neck', 1, 11, 901), (1412, 'Test Back', 1, 12, 902), (1413, 'Test Toe', 2, 13, 903)")
        Scalar("INSERT INTO exercises (exercise_id, description, status) VALUES (1411, 'Test Chin tuck', 'Active'), (1412, 'Test Neck roll', 'Active'), (1413, 'Test Shrug', 'Active')")
        ' Exercise 1411 is mapped to both 1411 and 1412, which makes those two areas the mapped
        ' ones and leaves exercises 1412 and 1413 free to map later.
        Scalar("INSERT INTO exercises_area_mapping (treatment_area_id, exercise_id, sequence_no) VALUES (1411, 1411, 1), (1412, 1411, 1)")
    End Sub

    ''' <summary>
    ''' Opens the areas form through the Exercises list's Areas button, as the application does. The
    ''' list is then closed, so the areas form is expected to stay open without its opener.
    ''' </summary>
    Private Shared Function OpenAreas() As ExerciseAreas
        Dim f As Exercises = OpenFromMenu(Of Exercises)(TestHost.Main.miExercises)
        f.pbAreas.PerformClick()
        f.Close()
        Return Newest(Of ExerciseAreas)()
    End Function

    <Test>
    Public Sub AreasListMappedFirstAndUnmappedUntilSequencing()
        SeedAreas()
        Dim a As ExerciseAreas = OpenAreas()
        Dim order As List(Of String) = Ids(a.lvProtocolArea)
        ' Mapped areas are expected in activity-sequence order (901 before 902), with the unmapped
        ' 1413 after them.
        Assert.Less(order.IndexOf("1411"), order.IndexOf("1412"))
        Assert.Less(order.IndexOf("1412"), order.IndexOf("1413"))
        Assert.AreEqual("Y", Row(a.lvProtocolArea, 1411).SubItems(2).Text)
        Assert.AreEqual("N", Row(a.lvProtocolArea, 1413).SubItems(2).Text)
        ' Up and Down stay disabled until sequencing is switched on.
        Assert.IsFalse(a.btnUp.Enabled)
        ' Sequencing mode enables the move buttons and limits the list to mapped areas, which is
        ' why 1413 disappears. Switching it off restores both.
        a.cbSequencing.Checked = True
        Assert.IsTrue(a.btnUp.Enabled AndAlso a.btnDown.Enabled)
        Assert.IsFalse(Ids(a.lvProtocolArea).Contains("1413"))
        a.cbSequencing.Checked = False
        Assert.IsFalse(a.btnUp.Enabled)
        Assert.Contains("1413", Ids(a.lvProtocolArea))
        a.Close()
    End Sub

    <Test>
    Public Sub AreasUpAndDownSwapActivitySequence()
        SeedAreas()
        Dim a As ExerciseAreas = OpenAreas()
        a.cbSequencing.Checked = True
        SelectId(a.lvProtocolArea, 1412)
        ' Up swaps the activity sequence with the row above: 1412 takes 901 and 1411 takes 902.
        ' Selection stays on the moved row, so the Down click that follows moves the same area
        ' back.
        a.btnUp.PerformClick()
        Assert.AreEqual(901, Scalar("SELECT seq_no_activity FROM treatment_area WHERE treatment_area_id = 1412"))
        Assert.AreEqual(902, Scalar("SELECT seq_no_activity FROM treatment_area WHERE treatment_area_id = 1411"))
        Dim order As List(Of String) = Ids(a.lvProtocolArea)
        Assert.Less(order.IndexOf("1412"), order.IndexOf("1411"))
        Assert.AreEqual("1412", a.lvProtocolArea.SelectedItems(0).Text)
        a.btnDown.PerformClick()
        Assert.AreEqual(902, Scalar("SELECT seq_no_activity FROM treatment_area WHERE treatment_area_id = 1412"))
        Assert.AreEqual(901, Scalar("SELECT seq_no_activity FROM treatment_area WHERE treatment_area_id = 1411"))
        a.Close()
    End Sub

    <Test>
    Public Sub MappingMapsReordersAndUnmapsExercises()
        SeedAreas()
        Dim a As ExerciseAreas = OpenAreas()
        SelectId(a.lvProtocolArea, 1413)
        ' The mapping form opens for the selected area, and txtCategory is expected to show the
        ' area's name, "Test Toe". No exercises are mapped to it yet.
        a.pbMapping.PerformClick()
        Dim m As ExerciseAreaMapping = Newest(Of ExerciseAreaMapping)()
        Assert.AreEqual("Test Toe", m.txtCategory.Text)
        Assert.AreEqual(0, m.lvSelected.Items.Count)
        Assert.Contains("1412", Ids(m.lvAvailable))
        ' Map two at once: they follow one another (1, 2) and leave the available list.
        SelectId(m.lvAvailable, 1411)
        ' Two rows are selected at once, so one Select click maps both.
        Row(m.lvAvailable, 1412).Selected = True
        m.btnSelect.PerformClick()
        CollectionAssert.AreEqual({"1411", "1412"}, Ids(m.lvSelected))
        ' Exercises mapped together get consecutive sequence numbers (1411 is 1, 1412 is 2), and a
        ' creation time is stamped on each mapping.
        Assert.AreEqual(2, Scalar("SELECT sequence_no FROM exercises_area_mapping WHERE treatment_area_id = 1413 AND exercise_id = 1412"))
        Assert.IsNotNull(Scalar("SELECT create_dt FROM exercises_area_mapping WHERE treatment_area_id = 1413 AND exercise_id = 1411"))
        Assert.IsFalse(Ids(m.lvAvailable).Contains("1411"))
        SelectId(m.lvAvailable, 1413)
        ' Exercise 1413 joins the list third, with sequence 3.
        m.btnSelect.PerformClick()
        ' Up swaps with the row above.
        SelectId(m.lvSelected, 1413)
        ' Up on 1413 (sequence 3) swaps it with 1412 (sequence 2). The order becomes 1411, 1413,
        ' 1412, and 1413 now stores 2.
        m.btnUp.PerformClick()
        CollectionAssert.AreEqual({"1411", "1413", "1412"}, Ids(m.lvSelected))
        Assert.AreEqual(2, Scalar("SELECT sequence_no FROM exercises_area_mapping WHERE treatment_area_id = 1413 AND exercise_id = 1413"))
        SelectId(m.lvSelected, 1411)
        ' Down on 1411 swaps it with the row below, 1413, leaving 1413 first.
        m.btnDown.PerformClick()
        CollectionAssert.AreEqual({"1413", "1411", "1412"}, Ids(m.lvSelected))
        ' Unmapping closes the gap.
        SelectId(m.lvSelected, 1413)
        ' Unmapping 1413 at position 1 renumbers the remaining mappings to 1 and 2 and offers 1413
        ' again in the available list.
        m.btnUnSelect.PerformClick()
        CollectionAssert.AreEqual({"1411", "1412"}, Ids(m.lvSelected))
        Assert.AreEqual(1, Scalar("SELECT sequence_no FROM exercises_area_mapping WHERE treatment_area_id = 1413 AND exercise_id = 1411"))
        Assert.AreEqual(2, Scalar("SELECT sequence_no FROM exercises_area_mapping WHERE treatment_area_id = 1413 AND exercise_id = 1412"))
        Assert.Contains("1413", Ids(m.lvAvailable))
        m.Close()
        a.Close()
    End Sub

#End Region

#Region " Subluxation areas, listings and their mapping "

    <Test>
    Public Sub NewSubluxationAreaTakesNextSequenceAndListsIt()
        Dim f As SubluxationArea = OpenFromMenu(Of SubluxationArea)(TestHost.Main.miSubluxationAreas)
        f.pbNew.PerformClick()
        Dim e As SubluxationAreaEdit = Newest(Of SubluxationAreaEdit)()
        Assert.AreEqual("Add New Subluxation Area", e.Text)
        ' COALESCE makes an empty table count as 0, so the first area would get sequence 1.
        ' Otherwise, with a current maximum of, say, 1431, the new area is expected at 1432.
        Dim maxSeq As Integer = CInt(Scalar("SELECT COALESCE(MAX(seq_no), 0) FROM subluxation_areas"))
        e.txtArea.Text = "Test C9"
        ' SwTextBox1 is the field stored as default_desc.
        e.SwTextBox1.Text = "Test ninth"
        e.cmbStatus.Text = "Active"
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT subluxation_area_id FROM subluxation_areas WHERE area = 'Test C9'")
        Assert.AreEqual(maxSeq + 1, Scalar("SELECT seq_no FROM subluxation_areas WHERE subluxation_area_id = @id", P("@id", id)))
        Assert.AreEqual("Test ninth", Scalar("SELECT default_desc FROM subluxation_areas WHERE subluxation_area_id = @id", P("@id", id)))
        Dim r As ListViewItem = Row(f.lvSubluxationArea, id)
        Assert.AreEqual({"Test C9", "Test ninth", CStr(maxSeq + 1)}, {r.SubItems(1).Text, r.SubItems(2).Text, r.SubItems(3).Text})
        ' The list is ordered by sequence, so the newly added area, having the highest sequence,
        ' is expected in the last row.
        Assert.AreEqual(f.lvSubluxationArea.Items.Count - 1, r.Index)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub SubluxationAreaWithoutAreaOrStatusIsRefused()
        Dim f As SubluxationArea = OpenFromMenu(Of SubluxationArea)(TestHost.Main.miSubluxationAreas)
        f.pbNew.PerformClick()
        Dim e As SubluxationAreaEdit = Newest(Of SubluxationAreaEdit)()
        ' Clearing the status removes the default, so both required-field messages appear.
        e.cmbStatus.SelectedIndex = -1
        ' The two messages come back as a single entry joined by CRLF, not as two separate
        ' entries.
        CollectionAssert.AreEqual({"Please enter a value for the Area field." & vbCrLf & "Please enter a value for the Status field."}, SaveForm(e))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub SubluxationAreaEditAndReorder()
        Scalar("INSERT INTO subluxation_areas (subluxation_area_id, area, default_desc, seq_no, status) VALUES (1421, 'Test L1', 'first', 1421, 'Active'), (1422, 'Test L2', 'second', 1422, 'Active')")
        Dim f As SubluxationArea = OpenFromMenu(Of SubluxationArea)(TestHost.Main.miSubluxationAreas)
        SelectId(f.lvSubluxationArea, 1422)
        ' Up swaps the sequences 1421 and 1422 between the two areas and keeps 1422 selected, now
        ' above 1421.
        f.btnUp.PerformClick()
        Assert.AreEqual(1421, Scalar("SELECT seq_no FROM subluxation_areas WHERE subluxation_area_id = 1422"))
        Assert.AreEqual(1422, Scalar("SELECT seq_no FROM subluxation_areas WHERE subluxation_area_id = 1421"))
        Assert.AreEqual("1422", f.lvSubluxationArea.SelectedItems(0).Text)
        Assert.Less(Row(f.lvSubluxationArea, 1422).Index, Row(f.lvSubluxationArea, 1421).Index)
        ' Down restores the sequences. Because 1422 is still selected, the Edit click below opens
        ' that area.
        f.btnDown.PerformClick()
        Assert.AreEqual(1422, Scalar("SELECT seq_no FROM subluxation_areas WHERE subluxation_area_id = 1422"))
        f.pbEdit.PerformClick()
        Dim e As SubluxationAreaEdit = Newest(Of SubluxationAreaEdit)()
        Assert.AreEqual("Edit Existing Subluxation Area ", e.Text)
        Assert.AreEqual("Test L2", e.txtArea.Text)
        e.txtArea.Text = "Test L2b"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("Test L2b", Scalar("SELECT area FROM subluxation_areas WHERE subluxation_area_id = 1422"))
        ' Saving an edit keeps the area's sequence number unchanged.
        Assert.AreEqual(1422, Scalar("SELECT seq_no FROM subluxation_areas WHERE subluxation_area_id = 1422"))
        Assert.AreEqual("Test L2b", Row(f.lvSubluxationArea, 1422).SubItems(1).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub ListingsNewAndEditByListing()
        Dim f As SubluxationListing = OpenFromMenu(Of SubluxationListing)(TestHost.Main.miSubluxationListings)
        f.pbNew.PerformClick()
        Dim e As SubluxationListingEdit = Newest(Of SubluxationListingEdit)()
        Assert.AreEqual("Add New Subluxation Listing", e.Text)
        ' A new listing starts with the first status entry selected, which is saved as Active.
        Assert.AreEqual(0, e.cmbStatus.SelectedIndex)
        e.txtListing.Text = "Test PRS"
        Assert.IsEmpty(SaveForm(e))
        Dim id As Object = Scalar("SELECT subluxation_listing_id FROM subluxation_listings WHERE listing = 'Test PRS'")
        Assert.AreEqual("Active", Scalar("SELECT status FROM subluxation_listings WHERE subluxation_listing_id = @id", P("@id", id)))
        Assert.AreEqual("Active", Row(f.lvSubluxationListing, id).SubItems(2).Text)
        e.Close()
        ' The same listing is reopened by its id for editing after the add form has been closed.
        SelectId(f.lvSubluxationListing, id)
        f.pbEdit.PerformClick()
        e = Newest(Of SubluxationListingEdit)()
        Assert.AreEqual("Edit Existing Subluxation Listing ", e.Text)
        Assert.AreEqual("Test PRS", e.txtListing.Text)
        e.txtListing.Text = "Test AAS"
        e.cmbStatus.Text = "InActive"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("InActive", Scalar("SELECT status FROM subluxation_listings WHERE subluxation_listing_id = @id", P("@id", id)))
        Assert.AreEqual("Test AAS", Row(f.lvSubluxationListing, id).SubItems(1).Text)
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub ListingWithoutTextIsRefused()
        Dim f As SubluxationListing = OpenFromMenu(Of SubluxationListing)(TestHost.Main.miSubluxationListings)
        f.pbNew.PerformClick()
        Dim e As SubluxationListingEdit = Newest(Of SubluxationListingEdit)()
        ' Saving with nothing entered returns exactly this one message.
        CollectionAssert.AreEqual({"Please enter a value for the Area field."}, SaveForm(e))
        e.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub MappingListsMapsReordersUnmapsAndRefreshesAreas()
        ' Area 1432 already has listing 1431 at sequence 1. Listing 1433 is InActive and is
        ' expected not to be offered.
        Scalar("INSERT INTO subluxation_areas (subluxation_area_id, area, seq_no, status) VALUES (1431, 'Test T1', 1431, 'Active'), (1432, 'Test T2', 1432, 'Active')")
        Scalar("INSERT INTO subluxation_listings (subluxation_listing_id, listing, status) VALUES (1431, 'Test Lst A', 'Active'), (1432, 'Test Lst B', 'Active'), (1433, 'Test Lst C', 'InActive')")
        Scalar("INSERT INTO subluxation_area_listings (subluxation_area_id, subluxation_listing_id, seq_no) VALUES (1432, 1431, 1)")
        Dim f As SubluxationArea = OpenFromMenu(Of SubluxationArea)(TestHost.Main.miSubluxationAreas)
        SelectId(f.lvSubluxationArea, 1431)
        f.pbMapListings.PerformClick()
        Dim m As SubluxationMapping = Newest(Of SubluxationMapping)()
        Dim refreshed As Integer = 0
        ' Populate is counted to check that mapping and unmapping each raise it once, while Up and
        ' Down raise it at no point.
        AddHandler m.Populate, Sub() refreshed += 1
        Assert.AreEqual("Test T1", m.cmbAreas.Text)
        Assert.AreEqual(0, m.lvSubluxationListingsSelected.Items.Count)
        Assert.Contains("1431", Ids(m.lvSubluxationListingsAvailable))
        Assert.IsFalse(Ids(m.lvSubluxationListingsAvailable).Contains("1433"))
        SelectId(m.lvSubluxationListingsAvailable, 1432)
        Row(m.lvSubluxationListingsAvailable, 1431).Selected = True
        ' 1432 is selected first, yet the result is 1431 then 1432 with 1432 at sequence 2. The
        ' new sequence follows the available list's order, not the order of clicks.
        m.btnSelect.PerformClick()
        Assert.AreEqual(1, refreshed)
        CollectionAssert.AreEqual({"1431", "1432"}, Ids(m.lvSubluxationListingsSelected))
        Assert.AreEqual(2, Scalar("SELECT seq_no FROM subluxation_area_listings WHERE subluxation_area_id = 1431 AND subluxation_listing_id = 1432"))
        SelectId(m.lvSubluxationListingsSelected, 1432)
        ' Up gives 1432 sequence 1. The BtnDown click below reverses it, and the counter stays at
        ' 1 through both moves.
        m.btnUp.PerformClick()
        CollectionAssert.AreEqual({"1432", "1431"}, Ids(m.lvSubluxationListingsSelected))
        Assert.AreEqual(1, Scalar("SELECT seq_no FROM subluxation_area_listings WHERE subluxation_area_id = 1431 AND subluxation_listing_id = 1432"))
        m.BtnDown.PerformClick()
        CollectionAssert.AreEqual({"1431", "1432"}, Ids(m.lvSubluxationListingsSelected))
        SelectId(m.lvSubluxationListingsSelected, 1431)
        ' Unmapping 1431 at sequence 1 renumbers 1432 to 1 and leaves a single mapping for the
        ' area.
        m.btnUnSelect.PerformClick()
        Assert.AreEqual(2, refreshed)
        Assert.AreEqual(1, Scalar("SELECT seq_no FROM subluxation_area_listings WHERE subluxation_area_id = 1431 AND subluxation_listing_id = 1432"))
        Assert.AreEqual(1, Scalar("SELECT COUNT(*) FROM subluxation_area_listings WHERE subluxation_area_id = 1431"))
        ' Switching the area shows that area's listings.
        m.cmbAreas.Text = "Test T2"
        CollectionAssert.AreEqual({"1431"}, Ids(m.lvSubluxationListingsSelected))
        Assert.AreEqual("1432", m.txtSubluxationAreaId.Text)
        m.Close()
        f.Close()
    End Sub

#End Region

#Region " Ortho areas and their tests "

    ''' <summary>
    ''' Opens the tests editor through the View Tests list for the given area, then closes the list.
    ''' The editor is expected to stay open on its own.
    ''' </summary>
    Private Shared Function OpenTests(ByVal areaId As Integer) As EditTests
        Dim v As ViewTests = OpenFromMenu(Of ViewTests)(TestHost.Main.miViewTests)
        SelectId(v.lvOrthoAreas, areaId)
        v.pbEdit.PerformClick()
        v.Close()
        Return Newest(Of EditTests)()
    End Function

    ''' <summary>
    ''' Reads one grid column from row 1 to the end, skipping the fixed header row at index 0.
    ''' </summary>
    Private Shared Function Column(ByVal g As C1.Win.C1FlexGrid.C1FlexGrid, ByVal col As Integer) As List(Of String)
        Dim values As New List(Of String)
        For r As Integer = 1 To g.Rows.Count - 1
            values.Add(CStr(g(r, col)))
        Next
        Return values
    End Function

    <Test>
    Public Sub ViewTestsListsAreasAndOpensTheirTests()
        Scalar("INSERT INTO ortho_areas (ortho_area_id, description) VALUES (1441, 'Test Jaw')")
        ' The tests are inserted out of sequence order, yet the grid is expected to list them by
        ' sequence_no: Open (1) before Bite (2).
        Scalar("INSERT INTO ortho_areas_tests (ortho_area_test_id, ortho_area_id, sequence_no, description, status) VALUES (1442, 1441, 2, 'Test Bite', 'InActive'), (1441, 1441, 1, 'Test Open', 'Active')")
        Dim v As ViewTests = OpenFromMenu(Of ViewTests)(TestHost.Main.miViewTests)
        Assert.AreEqual("Test Jaw", Row(v.lvOrthoAreas, 1441).SubItems(1).Text)
        Dim order As List(Of String) = Ids(v.lvOrthoAreas)
        ' An area with id 1 is expected to exist already and to be listed ahead of 1441.
        Assert.Less(order.IndexOf("1"), order.IndexOf("1441"))
        v.Close()
        Dim t As EditTests = OpenTests(1441)
        Assert.AreEqual("Test Jaw", t.SwLabelOrthoArea.Text)
        CollectionAssert.AreEqual({"Test Open", "Test Bite"}, Column(t.fgEditTests, 2))
        ' Column 3 is the tick box: Active loads as True, and InActive loads as something other
        ' than True.
        Assert.AreEqual(True, t.fgEditTests(1, 3))
        Assert.AreNotEqual(True, t.fgEditTests(2, 3))
        t.Close()
    End Sub

    <Test>
    Public Sub ViewTestsEditWithoutSelectionAsksForRow()
        Dim v As ViewTests = OpenFromMenu(Of ViewTests)(TestHost.Main.miViewTests)
        v.lvOrthoAreas.SelectedItems.Clear()
        CollectionAssert.AreEqual({"Please select a row before pressing Edit"}, Answering(DialogResult.OK, Sub() v.pbEdit.PerformClick()))
        v.Close()
    End Sub

    <Test>
    Public Sub EditTestsReorderAndSaveActiveTicks()
        Scalar("INSERT INTO ortho_areas (ortho_area_id, description) VALUES (1451, 'Test Hip')")
        Scalar("INSERT INTO ortho_areas_tests (ortho_area_test_id, ortho_area_id, sequence_no, description, status) VALUES (1451, 1451, 1, 'Test Patrick', 'Active'), (1452, 1451, 2, 'Test Thomas', 'Active'), (1453, 1451, 3, 'Test Ober', 'InActive')")
        Dim t As EditTests = OpenTests(1451)
        Dim g As C1.Win.C1FlexGrid.C1FlexGrid = t.fgEditTests
        ' Row 3 is Ober (sequence 3). Up swaps its sequence with Thomas, so 1453 stores 2 and 1452
        ' stores 3, and the cursor follows the moved row to row 2.
        g.Row = 3
        t.btnUp.PerformClick()
        CollectionAssert.AreEqual({"Test Patrick", "Test Ober", "Test Thomas"}, Column(g, 2))
        Assert.AreEqual(2, Scalar("SELECT sequence_no FROM ortho_areas_tests WHERE ortho_area_test_id = 1453"))
        Assert.AreEqual(3, Scalar("SELECT sequence_no FROM ortho_areas_tests WHERE ortho_area_test_id = 1452"))
        Assert.AreEqual(2, g.Row)
        ' Down moves Ober back to row 3 and the cursor follows it there.
        t.btnDown.PerformClick()
        CollectionAssert.AreEqual({"Test Patrick", "Test Thomas", "Test Ober"}, Column(g, 2))
        Assert.AreEqual(3, g.Row)
        ' The first row cannot move up; the last cannot move down.
        g.Row = 1
        ' Up on the first row leaves Patrick's sequence at 1.
        t.btnUp.PerformClick()
        Assert.AreEqual(1, Scalar("SELECT sequence_no FROM ortho_areas_tests WHERE ortho_area_test_id = 1451"))
        g.Row = 3
        ' Down on the last row leaves Ober's sequence at 3.
        t.btnDown.PerformClick()
        Assert.AreEqual(3, Scalar("SELECT sequence_no FROM ortho_areas_tests WHERE ortho_area_test_id = 1453"))
        ' Save writes each tick as the status.
        g(1, 3) = False
        g(3, 3) = True
        ' Saving writes each tick as a status: Patrick is unticked and becomes InActive, Ober is
        ' ticked and becomes Active, and Thomas keeps its tick and stays Active.
        Assert.IsEmpty(SaveForm(t))
        Assert.AreEqual("InActive", Scalar("SELECT status FROM ortho_areas_tests WHERE ortho_area_test_id = 1451"))
        Assert.AreEqual("Active", Scalar("SELECT status FROM ortho_areas_tests WHERE ortho_area_test_id = 1452"))
        Assert.AreEqual("Active", Scalar("SELECT status FROM ortho_areas_tests WHERE ortho_area_test_id = 1453"))
        t.Close()
    End Sub

#End Region

End Class
