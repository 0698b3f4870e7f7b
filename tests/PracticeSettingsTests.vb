' Practice settings: MU setup, post signature settings, waiting room settings, external entities (facilities), rooms.
Public Class PracticeSettingsTests

    Private Shared Function TempFile(ByVal name As String) As String
        ' The process id in the name gives test processes that run at once different files.
        Return IO.Path.Combine(IO.Path.GetTempPath(), "practice-" & Process.GetCurrentProcess().Id & "-" & name)
    End Function

    ' ---- External entities (Facilities, FacilitiesEdit) ----

    Private Shared Function FacilityRow(ByVal list As Facilities, ByVal name As String) As Integer
        ' Starts at row 1, skipping row 0. The new facility test also treats rows 1 to Rows.Count
        ' - 1 as the data rows. Column 1 holds the name, and -1 means no row matched.
        For r As Integer = 1 To list.fgFacilities.Rows.Count - 1
            If CStr(list.fgFacilities(r, 1)) = name Then Return r
        Next
        Return -1
    End Function

    <Test>
    Public Sub FacilitiesListShowsEntities()
        Scalar("insert into external_entities (facility_id, facility_name, facility_description) values (@id, @n, @d)",
               P("@id", 9001), P("@n", "PS Lab One"), P("@d", "Reference lab"))
        Dim list As Facilities = OpenFromMenu(Of Facilities)(TestHost.Main.miExternalEntities)
        Dim r As Integer = FacilityRow(list, "PS Lab One")
        ' Greater than 0 means the row was found, and is not row 0.
        Assert.That(r, [Is].GreaterThan(0))
        ' Column 0 shows the id and column 2 the description.
        Assert.AreEqual("9001", CStr(list.fgFacilities(r, 0)))
        Assert.AreEqual("Reference lab", CStr(list.fgFacilities(r, 2)))
        list.Close()
    End Sub

    <Test>
    Public Sub NewFacilityIsSavedWithTheCheckedSslChoice()
        Dim list As Facilities = OpenFromMenu(Of Facilities)(TestHost.Main.miExternalEntities)
        list.pbNew.PerformClick()
        Dim edit As FacilitiesEdit = Newest(Of FacilitiesEdit)()
        Assert.AreEqual("Add New Facility", edit.Text)
        edit.txtFacility.Text = "PS Imaging Centre"
        edit.txtDescription.Text = "MRI"
        ' The SSL choice is a set of radio buttons; exactly one is checked here before the save.
        edit.rbImplicit.Checked = True
        Assert.IsEmpty(SaveForm(edit))
        Dim id As Object = Scalar("select facility_id from external_entities where facility_name = @n", P("@n", "PS Imaging Centre"))
        Assert.That(CInt(id), [Is].GreaterThan(0))
        ' The stored SSL value is the caption text of the checked radio button.
        Assert.AreEqual(rbText(edit.rbImplicit), Scalar("select ftp_secure_ssl from external_entities where facility_id = @id", P("@id", id)))
        ' The list reloads on save, without duplicating its rows.
        Dim r As Integer = FacilityRow(list, "PS Imaging Centre")
        Assert.AreEqual(CStr(id), CStr(list.fgFacilities(r, 0)))
        ' Data rows in the grid, excluding row 0, must equal the rows in the table.
        Assert.AreEqual(list.fgFacilities.Rows.Count - 1, CInt(Scalar("select count(*) from external_entities")))
        edit.Close()
        list.Close()
    End Sub

    Private Shared Function rbText(ByVal rb As RadioButton) As String
        ' Caption of the button, the value the screen stores for that choice.
        Return rb.Text
    End Function

    <Test>
    Public Sub EditFacilityLoadsAndUpdatesTheRow()
        Scalar("insert into external_entities (facility_id, facility_name, facility_description, ftp_secure_ssl) values (@id, @n, 'Old', 'None')",
               P("@id", 9002), P("@n", "PS Hospital"))
        Dim list As Facilities = OpenFromMenu(Of Facilities)(TestHost.Main.miExternalEntities)
        ' Setting Row makes this the current grid row, which is the row the Edit button acts on.
        list.fgFacilities.Row = FacilityRow(list, "PS Hospital")
        list.pbEdit.PerformClick()
        Dim edit As FacilitiesEdit = Newest(Of FacilitiesEdit)()
        Assert.AreEqual("Edit Existing Facility", edit.Text)
        Assert.AreEqual("PS Hospital", edit.txtFacility.Text)
        ' The stored value 'None' loads as the rbNone button checked.
        Assert.IsTrue(edit.rbNone.Checked)
        edit.txtDescription.Text = "General hospital"
        edit.rbExplicit.Checked = True
        Assert.IsEmpty(SaveForm(edit))
        Assert.AreEqual("General hospital", Scalar("select facility_description from external_entities where facility_id = 9002"))
        ' The new choice is stored as the caption of rbExplicit.
        Assert.AreEqual(edit.rbExplicit.Text, Scalar("select ftp_secure_ssl from external_entities where facility_id = 9002"))
        Assert.AreEqual("General hospital", CStr(list.fgFacilities(FacilityRow(list, "PS Hospital"), 2)))
        edit.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub FacilityWithoutNameIsNotSaved()
        Dim list As Facilities = OpenFromMenu(Of Facilities)(TestHost.Main.miExternalEntities)
        list.pbNew.PerformClick()
        Dim edit As FacilitiesEdit = Newest(Of FacilitiesEdit)()
        edit.txtDescription.Text = "PS nameless facility"
        ' The name is required; this one message is the only thing shown.
        CollectionAssert.AreEqual({"Please enter a facility name"}, SaveForm(edit))
        ' The refused save inserted no row with this description.
        Assert.AreEqual(0, CInt(Scalar("select count(*) from external_entities where facility_description = 'PS nameless facility'")))
        edit.Close()
        list.Close()
    End Sub

    ' ---- Rooms, RoomsEdit ----

    Private Shared Function RoomItem(ByVal list As Rooms, ByVal code As String) As ListViewItem
        ' Column 1 holds the room code. FirstOrDefault returns Nothing when no row has the code,
        ' so callers fail when they read SubItems.
        Return list.lvRooms.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.SubItems(1).Text = code)
    End Function

    <Test>
    Public Sub RoomsListIsOrderedByCode()
        ' The rows are inserted in neither code order nor id order, so only sorting by code gives
        ' A, B, C.
        Scalar("insert into rooms (room_id, room_code, description) values (9102, 'PSR-B', 'Second'), (9101, 'PSR-C', 'Third'), (9103, 'PSR-A', 'First')")
        Dim list As Rooms = OpenFromMenu(Of Rooms)(TestHost.Main.miRooms)
        ' Keeps only the codes this test inserted, so other rooms in the table do not affect the
        ' order checked.
        Dim codes As List(Of String) = list.lvRooms.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).Where(Function(c) c.StartsWith("PSR-")).ToList()
        CollectionAssert.AreEqual({"PSR-A", "PSR-B", "PSR-C"}, codes)
        ' Column 0 shows the id. PSR-A comes first although it has the highest id and was inserted
        ' last.
        Assert.AreEqual("9103", RoomItem(list, "PSR-A").SubItems(0).Text)
        list.Close()

        ' A row the list cannot show stops it loading, but leaves the connection usable.
        Scalar("insert into rooms (room_id, room_code, description) values (9104, 'PSR-D', NULL)")
        ' The row with a NULL description makes opening the list throw.
        Assert.Catch(Sub() OpenFromMenu(Of Rooms)(TestHost.Main.miRooms))
        ' The query after the failure still runs on the same connection.
        Assert.AreEqual(1, CInt(Scalar("select count(*) from rooms where room_id = 9104")))
        ' The row is removed so that later openings of the rooms list do not throw.
        Scalar("delete from rooms where room_id = 9104")
    End Sub

    <Test>
    Public Sub NewRoomIsSavedAndListed()
        Dim list As Rooms = OpenFromMenu(Of Rooms)(TestHost.Main.miRooms)
        list.pbNew.PerformClick()
        Dim edit As RoomsEdit = Newest(Of RoomsEdit)()
        ' The caption marks add mode.
        Assert.AreEqual("Add New Room Code", edit.Text)
        edit.txtCode.Text = "PSX-1"
        edit.txtDescription.Text = "Exam room 1"
        Assert.IsEmpty(SaveForm(edit))
        Dim id As Object = Scalar("select room_id from rooms where room_code = 'PSX-1'")
        Assert.That(CInt(id), [Is].GreaterThan(0))
        ' Column 2 shows the description and column 0 the id the save gave the room.
        Assert.AreEqual("Exam room 1", RoomItem(list, "PSX-1").SubItems(2).Text)
        Assert.AreEqual(CStr(id), RoomItem(list, "PSX-1").SubItems(0).Text)
        edit.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub EditRoomLoadsAndUpdatesTheRow()
        Scalar("insert into rooms (room_id, room_code, description) values (9111, 'PSE-1', 'Before')")
        Dim list As Rooms = OpenFromMenu(Of Rooms)(TestHost.Main.miRooms)
        ' The selected list item is the row the Edit button opens.
        RoomItem(list, "PSE-1").Selected = True
        list.pbEdit.PerformClick()
        Dim edit As RoomsEdit = Newest(Of RoomsEdit)()
        Assert.AreEqual("Before", edit.txtDescription.Text)
        edit.txtDescription.Text = "After"
        Assert.IsEmpty(SaveForm(edit))
        Assert.AreEqual("After", Scalar("select description from rooms where room_id = 9111"))
        Assert.AreEqual("After", RoomItem(list, "PSE-1").SubItems(2).Text)
        edit.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub EditRoomWithoutSelectionAsksForARow()
        Dim list As Rooms = OpenFromMenu(Of Rooms)(TestHost.Main.miRooms)
        list.lvRooms.SelectedItems.Clear()
        Dim before As Integer = Application.OpenForms.OfType(Of RoomsEdit)().Count()
        CollectionAssert.AreEqual({"Please select a row before pressing Edit"}, Answering(DialogResult.OK, Sub() list.pbEdit.PerformClick()))
        ' No RoomsEdit form was opened by the refused edit.
        Assert.AreEqual(before, Application.OpenForms.OfType(Of RoomsEdit)().Count())
        list.Close()
    End Sub

    <Test>
    Public Sub RoomWithoutCodeOrDescriptionIsNotSaved()
        Dim list As Rooms = OpenFromMenu(Of Rooms)(TestHost.Main.miRooms)
        list.pbNew.PerformClick()
        Dim edit As RoomsEdit = Newest(Of RoomsEdit)()
        Dim shown As List(Of String) = SaveForm(edit)
        ' Both missing fields are reported together, in one message.
        Assert.AreEqual(1, shown.Count)
        StringAssert.Contains("Please enter a value for the Code field.", shown(0))
        StringAssert.Contains("Please enter a value for the Description field.", shown(0))
        ' With only the description filled, the missing code still blocks the save.
        edit.txtDescription.Text = "PS codeless room"
        SaveForm(edit)
        Assert.AreEqual(0, CInt(Scalar("select count(*) from rooms where description = 'PS codeless room'")))
        edit.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub PickerModeStoresTheRoomForThePatient()
        Scalar("insert into rooms (room_id, room_code, description) values (9121, 'PSP-1', 'Picker room')")
        Scalar("insert into checked_in (patient_id, room_id) values (9120, null)")
        ' The check-in screen of the clinical program opens it so, and listens to PopulateCheckin.
        Dim picker As New Rooms(9120)
        Dim raised As Boolean = False
        AddHandler picker.PopulateCheckin, Sub() raised = True
        CenterMdiWindow(picker)
        picker.Show()
        Assert.AreEqual("Select Room", picker.Text)
        ' In picker mode the New button is hidden and the Edit button reads "Select".
        Assert.IsFalse(picker.pbNew.Visible)
        Assert.AreEqual("Select", picker.pbEdit.Text)
        ' Clears any default selection so that only the room this test inserted is selected.
        picker.lvRooms.SelectedItems.Clear()
        RoomItem(picker, "PSP-1").Selected = True
        ' Select stores the room id for the checked-in patient, raises PopulateCheckin and
        ' disposes the picker, as the asserts below check.
        picker.pbEdit.PerformClick()
        Assert.AreEqual(9121, CInt(Scalar("select room_id from checked_in where patient_id = 9120")))
        Assert.IsTrue(raised)
        Assert.IsTrue(picker.IsDisposed)
    End Sub

    ' ---- Post signature settings ----

    <Test>
    Public Sub SignatureSettingsLoadAndSaveThePadType()
        Dim frm As PatientSignatureSettings = OpenFromMenu(Of PatientSignatureSettings)(TestHost.Main.miPostSignature)
        ' The screen edits settings row 1.
        Assert.AreEqual("1", frm.txtPostSignatureId.Text)
        Dim stored As String = CStr(Scalar("select signature_pad_type from post_signature_settings where post_signature_settings_id = 1"))
        ' The radio button whose caption equals the stored pad type must be checked; any value
        ' other than the 4x3 caption expects 4x5.
        Assert.IsTrue(If(stored = frm.rb4x3.Text, frm.rb4x3, frm.rb4x5).Checked)
        frm.rb4x5.Checked = True
        frm.txtPostMessage1.Text = "PS thanks for visiting"
        Assert.IsEmpty(SaveForm(frm))
        Assert.AreEqual("4x5", Scalar("select signature_pad_type from post_signature_settings where post_signature_settings_id = 1"))
        Assert.AreEqual("PS thanks for visiting", Scalar("select post_message1 from post_signature_settings where post_signature_settings_id = 1"))
        frm.Close()
    End Sub

    <Test>
    Public Sub SmallPadTruncatesLongTextOnlyWhenConfirmed()
        Dim frm As PatientSignatureSettings = OpenFromMenu(Of PatientSignatureSettings)(TestHost.Main.miPostSignature)
        frm.rb4x5.Checked = True
        ' The 4x5 pad allows 40 characters per line.
        Assert.AreEqual(40, frm.txtTerms1.MaxLength)
        ' 35 characters fit the 40-character limit of the 4x5 pad but not the 29-character limit
        ' of the 4x3 pad.
        Dim text35 As String = "12345678901234567890123456789012345"
        frm.txtTerms1.Text = text35
        ' Declining keeps the 4x5 pad and the text.
        Dim shown As List(Of String) = Answering(DialogResult.No, Sub() frm.rb4x3.Checked = True)
        StringAssert.StartsWith("Are you sure?", shown.Single())
        Assert.IsTrue(frm.rb4x5.Checked)
        Assert.AreEqual(text35, frm.txtTerms1.Text)
        Assert.AreEqual(40, frm.txtTerms1.MaxLength)
        ' Agreeing cuts every line to 29 characters.
        Answering(DialogResult.Yes, Sub() frm.rb4x3.Checked = True)
        ' The first 29 of the 35 characters are kept.
        Assert.AreEqual(text35.Substring(0, 29), frm.txtTerms1.Text)
        Assert.AreEqual(29, frm.txtTerms1.MaxLength)
        Assert.IsEmpty(SaveForm(frm))
        Assert.AreEqual("4x3", Scalar("select signature_pad_type from post_signature_settings where post_signature_settings_id = 1"))
        Assert.AreEqual(text35.Substring(0, 29), Scalar("select terms_and_agreements1 from post_signature_settings where post_signature_settings_id = 1"))
        frm.Close()
    End Sub

    <Test>
    Public Sub MissingSignatureSettingsStartAsSmallPad()
        ' With no settings row at all, the screen starts from its defaults.
        Scalar("delete from post_signature_settings")
        Dim frm As PatientSignatureSettings = OpenFromMenu(Of PatientSignatureSettings)(TestHost.Main.miPostSignature)
        ' The default is the small pad, with its 29-character limit per line.
        Assert.IsTrue(frm.rb4x3.Checked)
        Assert.AreEqual(29, frm.txtInstructions1.MaxLength)
        frm.txtInstructions1.Text = "PS sign below"
        Assert.IsEmpty(SaveForm(frm))
        ' The first save creates the row with id 1.
        Assert.AreEqual("4x3", Scalar("select signature_pad_type from post_signature_settings where post_signature_settings_id = 1"))
        Assert.AreEqual("PS sign below", Scalar("select opening_instructions1 from post_signature_settings where post_signature_settings_id = 1"))
        frm.Close()
    End Sub

    ' ---- Waiting room settings ----

    ' A short silent WAV file.
    Private Shared Function WriteWav() As String
        Dim file As String = TempFile("chime.wav")
        Using w As New IO.BinaryWriter(IO.File.Create(file))
            ' 800 one-byte samples at 8000 samples a second last 0.1 second.
            Dim samples As Integer = 800
            ' The RIFF size is the file length minus 8: 36 header bytes after the size field plus
            ' the data bytes, here 36 + 800.
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + samples) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            ' Format chunk: 16 bytes long, PCM format 1, one channel, 8000 Hz, 8000 bytes a
            ' second, 1 byte per sample frame, 8 bits per sample.
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            ' 8-bit PCM samples are unsigned with 128 as the midpoint, so 800 bytes of 128 are
            ' silence.
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(samples) : w.Write(Enumerable.Repeat(CByte(128), samples).ToArray())
        End Using
        Return file
    End Function

    <Test>
    Public Sub WaitingRoomSettingsLoadAndSave()
        Dim frm As WaitingRoomSettings = OpenFromMenu(Of WaitingRoomSettings)(TestHost.Main.miWaitingRoom)
        Assert.AreEqual("1", frm.txtWaitingRoomId.Text)
        ' The welcome box shows welcome_msg from row 1.
        Assert.AreEqual(Scalar("select welcome_msg from waiting_room_settings where waiting_room_id = 1"), frm.SwTextBox1.Text)
        Assert.IsTrue(frm.SwFileOpen1.AllFiles)
        frm.SwTextBox1.Text = "PS welcome"
        ' Only the path text is stored; the file itself is not needed to save.
        frm.txtCustomSoundFilePath.Text = "/sounds/PS-chime.wav"
        Assert.IsEmpty(SaveForm(frm))
        Assert.AreEqual("PS welcome", Scalar("select welcome_msg from waiting_room_settings where waiting_room_id = 1"))
        Assert.AreEqual("/sounds/PS-chime.wav", Scalar("select custom_sound_file_path from waiting_room_settings where waiting_room_id = 1"))
        frm.Close()
    End Sub

    <Test>
    Public Sub MissingWaitingRoomSettingsAreSavedAsRowOne()
        Scalar("delete from waiting_room_settings")
        Dim frm As WaitingRoomSettings = OpenFromMenu(Of WaitingRoomSettings)(TestHost.Main.miWaitingRoom)
        frm.SwTextBox1.Text = "PS first welcome"
        Assert.IsEmpty(SaveForm(frm))
        ' With no row present, the save creates row 1.
        Assert.AreEqual(1, CInt(Scalar("select waiting_room_id from waiting_room_settings where welcome_msg = 'PS first welcome'")))
        frm.Close()
    End Sub

    <Test>
    Public Sub TestSoundPlaysAWavAndStopsOnClose()
        Dim frm As WaitingRoomSettings = OpenFromMenu(Of WaitingRoomSettings)(TestHost.Main.miWaitingRoom)
        frm.txtCustomSoundFilePath.Text = WriteWav()
        ' Playing a valid WAV shows no message.
        Assert.IsEmpty(Answering(DialogResult.OK, Sub() frm.pbTest.PerformClick()))
        ' The private player field is read by reflection. It is set after a successful test play
        ' and must be Nothing once the form closes.
        Dim player As Reflection.FieldInfo = GetType(WaitingRoomSettings).GetField("player", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.IsNotNull(player.GetValue(frm))
        frm.Close()
        Assert.IsNull(player.GetValue(frm))
    End Sub

    <Test>
    Public Sub TestSoundWithoutAFileOrWithAMissingOneSaysSo()
        Dim frm As WaitingRoomSettings = OpenFromMenu(Of WaitingRoomSettings)(TestHost.Main.miWaitingRoom)
        frm.txtCustomSoundFilePath.Text = ""
        ' An empty path is refused with a message before anything is played.
        CollectionAssert.AreEqual({"No audio file selected to be played."}, Answering(DialogResult.OK, Sub() frm.pbTest.PerformClick()))
        frm.txtCustomSoundFilePath.Text = TempFile("missing.wav")
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() frm.pbTest.PerformClick())
        frm.Close()
        ' A path to a file that does not exist gives two messages: this fixed text, then one
        ' naming the file.
        Assert.AreEqual("Failed to play test sound clip. Please make sure that the file format is (.wav) ", shown(0))
        StringAssert.Contains("missing.wav", shown(1))
    End Sub

    ' ---- MU setup ----

    <Test>
    Public Sub MUSetupLoadsDatesIntoThePickers()
        Dim frm As MUSetup = OpenFromMenu(Of MUSetup)(TestHost.Main.miMUSetup)
        Dim fromDt As Object = Scalar("select mu_from_dt from mu_setup where import_export_id = 1")
        ' The picker's check box is on exactly when a from date is stored.
        Assert.AreEqual(Not IsDBNull(fromDt), frm.dtpMuFromDt.Checked)
        If Not IsDBNull(fromDt) Then Assert.AreEqual(CDate(fromDt).Date, frm.dtpMuFromDt.Value.Date)
        ' The text box for the from date is hidden; the date picker takes its place.
        Assert.IsFalse(frm.txtMuFromDt.Visible)
        ' The screen opens on its first tab.
        Assert.AreEqual(0, frm.SwTabControl1.SelectedIndex)
        frm.Close()
    End Sub

    <Test>
    Public Sub MUSetupSavesDatesButNotTheSampleTexts()
        ' Clearing both fields makes the screen show its sample texts.
        Scalar("update mu_setup set domain = null, from_name = null")
        Dim frm As MUSetup = OpenFromMenu(Of MUSetup)(TestHost.Main.miMUSetup)
        ' Tab 4 holds the domain and from-name boxes.
        frm.SwTabControl1.SelectedIndex = 4
        Assert.AreEqual("example555.com", frm.txtDomain.Text)
        Assert.AreEqual("JohnSmith", frm.txtFromName.Text)
        ' A sample text is shown in gray, which tells it apart from a real value.
        Assert.AreEqual(Color.Gray, frm.txtFromName.ForeColor)
        frm.dtpMuFromDt.Checked = True
        frm.dtpMuFromDt.Value = New Date(2025, 3, 1)
        ' An unchecked picker saves the date as NULL.
        frm.dtpMuToDt.Checked = False
        Assert.IsEmpty(SaveForm(frm))
        Assert.AreEqual(New Date(2025, 3, 1), CDate(Scalar("select mu_from_dt from mu_setup where import_export_id = 1")).Date)
        Assert.IsTrue(IsDBNull(Scalar("select mu_to_dt from mu_setup where import_export_id = 1")))
        ' The sample texts are not written to the table; the columns stay NULL.
        Assert.IsTrue(IsDBNull(Scalar("select domain from mu_setup where import_export_id = 1")))
        Assert.IsTrue(IsDBNull(Scalar("select from_name from mu_setup where import_export_id = 1")))
        ' The samples are back after the save.
        Assert.AreEqual("example555.com", frm.txtDomain.Text)
        Assert.AreEqual("JohnSmith", frm.txtFromName.Text)
        frm.Close()
    End Sub

    <Test>
    Public Sub MUSetupSampleTextClearsOnEnterAndStatusFollowsTheId()
        Scalar("update mu_setup set domain = null, from_name = null")
        Dim frm As MUSetup = OpenFromMenu(Of MUSetup)(TestHost.Main.miMUSetup)
        frm.SwTabControl1.SelectedIndex = 4
        ' Entering a box that shows a sample empties it and turns the text black.
        frm.txtFromName.Focus()
        Assert.AreEqual("", frm.txtFromName.Text)
        Assert.AreEqual(Color.Black, frm.txtFromName.ForeColor)
        ' Leaving the from-name box while it is empty brings the gray sample back.
        frm.txtDomain.Focus()
        Assert.AreEqual("JohnSmith", frm.txtFromName.Text)
        Assert.AreEqual("", frm.txtDomain.Text)
        Dim id As String = frm.txtAppId.Text
        ' Any non-empty app id shows "Active" and an empty one "inActive".
        frm.txtAppId.Text = "abc"
        Assert.AreEqual("Active", frm.lblStatus.Text)
        frm.txtAppId.Text = ""
        Assert.AreEqual("inActive", frm.lblStatus.Text)
        ' Puts the original app id back before closing.
        frm.txtAppId.Text = id
        frm.Close()
    End Sub

    ' Fills the HealthVault fields CheckFields asks for, with a 120x60 logo.
    Private Shared Sub FillHealthVault(ByVal frm As MUSetup, ByVal fromName As String)
        ' A real 120x60 PNG is written to disk, so the logo path refers to an existing image.
        Dim logo As String = TempFile("logo.png")
        Using bmp As New Bitmap(120, 60)
            bmp.Save(logo, Imaging.ImageFormat.Png)
        End Using
        ' Tab 4 holds the HealthVault fields filled in below.
        frm.SwTabControl1.SelectedIndex = 4
        frm.txtFromName.Text = fromName
        frm.txtDomain.Text = "psclinic.com"
        frm.txtHVPracticeName.Text = "PS Clinic"
        frm.txtLogoPath.Text = logo
        frm.txtPrivacyStatement.Text = "PS privacy"
        frm.txtTermsOfUse.Text = "PS terms"
        frm.txtEmailText.Text = "PS email"
    End Sub

    <Test>
    Public Sub GenerateNewIdRefusesAFromNameWithSpaces()
        Dim frm As MUSetup = OpenFromMenu(Of MUSetup)(TestHost.Main.miMUSetup)
        ' "John Smith" contains a space, which the check refuses.
        FillHealthVault(frm, "John Smith")
        frm.txtEmailText.Text = "PS unsaved email"
        CollectionAssert.AreEqual({"Please enter the from-name with no spaces.  (example: JohnSmith)"},
                                  Answering(DialogResult.OK, Sub() frm.pbGenerateNewId.PerformClick()))
        ' The refused attempt did not store the email text typed before it.
        Assert.AreNotEqual("PS unsaved email", sNullToEmpty(Scalar("select health_vault_email from mu_setup where import_export_id = 1")))
        frm.Close()
    End Sub

    <Test>
    Public Sub GenerateNewIdRunsTheToolAndLocksTheEntries()
        ' dopu.exe sits beside the program and reads the program's connection setting from its config file.
        Dim config As String = gApplicationExeDirectory & "melralinsolutionschirowriteadmin.exe.config"
        ' The tool must exist beside the program for this test to run it.
        Assert.IsTrue(IO.File.Exists(gApplicationExeDirectory & "dopu.exe"))
        Dim xml As New Xml.XmlDocument
        xml.Load(config)
        ' Points the config's ConnectionString setting at the test database, so the tool writes to
        ' the same tables the test reads.
        xml.SelectSingleNode("//setting[@name='ConnectionString']/value").InnerText = TestHost.ConnectionString
        xml.Save(config)
        ' A NULL id leaves the HealthVault entries unlocked before the test starts.
        Scalar("update mu_setup set health_vault_id = null")
        Dim frm As MUSetup = OpenFromMenu(Of MUSetup)(TestHost.Main.miMUSetup)
        FillHealthVault(frm, "PSJohn")
        ' Answering No saves the entries but runs nothing.
        Dim shown As List(Of String) = Answering(DialogResult.No, Sub() frm.pbGenerateNewId.PerformClick())
        StringAssert.StartsWith("Are you sure that the entered text", shown.Single())
        ' The No answer still stored the entered from-name.
        Assert.AreEqual("PSJohn", Scalar("select from_name from mu_setup where import_export_id = 1"))
        Assert.IsTrue(IsDBNull(Scalar("select health_vault_id from mu_setup where import_export_id = 1")))
        ' Nothing ran, so the button stays usable.
        Assert.IsTrue(frm.pbGenerateNewId.Enabled)
        ' Yes runs the tool, which leaves the new id in the table for the screen to show.
        Answering(DialogResult.Yes, Sub() frm.pbGenerateNewId.PerformClick())
        Dim id As String = CStr(Scalar("select health_vault_id from mu_setup where import_export_id = 1"))
        Assert.IsNotEmpty(id)
        ' The screen shows the id the tool stored, and the status follows the non-empty id.
        Assert.AreEqual(id, frm.txtAppId.Text)
        Assert.AreEqual("Active", frm.lblStatus.Text)
        ' Once an id exists, the HealthVault text boxes turn read-only, the button and SwFileOpen6
        ' are disabled, and SwFileOpen5 stays enabled.
        Assert.IsTrue(frm.txtPrivacyStatement.ReadOnly)
        Assert.IsTrue(frm.txtFromName.ReadOnly)
        Assert.IsFalse(frm.pbGenerateNewId.Enabled)
        Assert.IsFalse(frm.SwFileOpen6.Enabled)
        Assert.IsTrue(frm.SwFileOpen5.Enabled)
        frm.Close()
        ' Shown again later, the HealthVault tab stays locked.
        frm = OpenFromMenu(Of MUSetup)(TestHost.Main.miMUSetup)
        ' The lock is applied from the stored id when the screen loads, not only right after the
        ' tool runs.
        frm.SwTabControl1.SelectedIndex = 4
        Assert.IsTrue(frm.txtTermsOfUse.ReadOnly)
        Assert.IsFalse(frm.pbGenerateNewId.Enabled)
        Assert.IsFalse(frm.SwFileOpen6.Enabled)
        frm.Close()
    End Sub

End Class
