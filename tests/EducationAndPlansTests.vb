' Education, daily living, Roland-Morris, alerts, reactions, plans and the phrase substituter, opened as the main menu opens them.
Public Class EducationAndPlansTests

    ' Calls a control's protected On<Event> method, the path a user's click takes.
    Private Shared Sub Raise(ByVal ctl As Object, ByVal method As String, ByVal args As EventArgs)
        ' The method is matched by name against the runtime type of args, and the flags reach
        ' protected instance methods such as OnClick. If nothing matches, GetMethod returns
        ' Nothing and the Invoke call throws.
        ctl.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(ctl, New Object() {args})
    End Sub

    ' Clicks the edit screen's Save button, answering any message box; returns the texts shown.
    Private Shared Function ClickSave(ByVal frm As Form) As List(Of String)
        ' Find searches nested containers (True) by control Name. (0) takes the first match and
        ' throws if there is none.
        Dim save As Button = CType(frm.Controls.Find("swButtonSave", True)(0), Button)
        ' Every message box raised during the click is answered OK. The tests treat an empty
        ' returned list as a save that showed no error.
        Return Answering(DialogResult.OK, Sub() save.PerformClick())
    End Function

    Private Shared Sub SelectRow(ByVal lv As ListView, ByVal text As String)
        ' The text is compared against every sub-item of a row, not only the first column. First
        ' throws if no row matches, which fails the test early.
        Dim item As ListViewItem = lv.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Any(Function(s) s.Text = text))
        item.Selected = True
    End Sub

    Private Shared Function ListTexts(ByVal lv As ListView, ByVal column As Integer) As List(Of String)
        ' Texts come back in display order. The tests read descriptions from column 1 of the admin
        ' lists and treatment names from column 4 of the plan's available list.
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).ToList()
    End Function

#Region " Alerts "

    <Test>
    Public Sub AlertsNewDefaultsToScheduledActivePatientSelected()
        Dim list As Alerts = OpenFromMenu(Of Alerts)(TestHost.Main.miAlerts)
        list.pbNew.PerformClick()
        ' The edit screen opened by the New click is taken as the newest open AlertsEdit.
        Dim frm As AlertsEdit = Newest(Of AlertsEdit)()
        Assert.AreEqual("Add New Alert Type", frm.Text)
        Assert.IsTrue(frm.rbScheduledAlert.Checked)
        Assert.IsTrue(frm.rbPatientSelected.Checked)
        Assert.AreEqual("Active", frm.cmbStatus.Text)
        ' The Occurs combo offers four recurrence choices.
        Assert.AreEqual(4, frm.cmbOccurs.Items.Count)
        ' The send-to-external check box is hidden on a new alert.
        Assert.IsFalse(frm.cbSendToExternalSystem.Visible)
        frm.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub AlertsSaveWritesRadioCaptionsAndReloadsList()
        Dim list As Alerts = OpenFromMenu(Of Alerts)(TestHost.Main.miAlerts)
        list.pbNew.PerformClick()
        Dim frm As AlertsEdit = Newest(Of AlertsEdit)()
        frm.txtDescription.Text = "Test Birthday"
        frm.cmbOccurs.Text = "Every Visit"
        frm.txtMessage.Text = "Happy birthday"
        frm.rbVisitStarted.Checked = True
        ' The radio captions themselves are stored: the default rbScheduledAlert gives 'Scheduled
        ' Alert' and rbVisitStarted gives 'Visit Started', as the queries below check.
        Assert.IsEmpty(ClickSave(frm))
        ' The key is assigned by the screen, not the test, so it is found by description.
        Dim id As Integer = CInt(Scalar("select alert_type_id from alert_types where description = 'Test Birthday'"))
        Assert.AreEqual("Scheduled Alert", Scalar("select message_type from alert_types where alert_type_id = @id", P("@id", id)))
        Assert.AreEqual("Visit Started", Scalar("select show_when from alert_types where alert_type_id = @id", P("@id", id)))
        Assert.AreEqual("Every Visit", Scalar("select occurs from alert_types where alert_type_id = @id", P("@id", id)))
        Assert.AreEqual("Happy birthday", Scalar("select message_text from alert_types where status = 'Active' and alert_type_id = @id", P("@id", id)))
        ' sequence_no must be filled on insert. Its value is not checked.
        Assert.IsNotNull(Scalar("select sequence_no from alert_types where alert_type_id = @id", P("@id", id)))
        ' The list is expected to reload after the save without being reopened.
        Assert.Contains("Test Birthday", ListTexts(list.lvAlerts, 1))
        frm.Close()

        ' Edit: the list opens the saved row and a change is written back.
        SelectRow(list.lvAlerts, "Test Birthday")
        list.pbEdit.PerformClick()
        ' The edit screen opened from the selected row is loaded with that row's saved values.
        frm = Newest(Of AlertsEdit)()
        Assert.AreEqual("Happy birthday", frm.txtMessage.Text)
        frm.cmbStatus.Text = "InActive"
        Assert.IsEmpty(ClickSave(frm))
        ' The status text is written as chosen in the combo.
        Assert.AreEqual("InActive", Scalar("select status from alert_types where alert_type_id = @id", P("@id", id)))
        frm.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub AlertsSaveWithoutDescriptionIsRefused()
        ' AlertsEdit(0) opens a blank new alert directly, without the list.
        Dim frm As New AlertsEdit(0)
        frm.Show()
        ' The count taken before the save is compared after it, which proves the refused save
        ' inserted nothing.
        Dim before As Object = Scalar("select count(*) from alert_types")
        Dim shown As List(Of String) = ClickSave(frm)
        Assert.That(shown(0), Does.Contain("Please enter a value for the Description field."))
        Assert.AreEqual(before, Scalar("select count(*) from alert_types"))
        frm.Close()
    End Sub

    <Test>
    Public Sub AlertTypeEnablesRecurrenceAndShowWhen()
        Dim frm As New AlertsEdit(0)
        frm.Show()
        ' Instant message disables both recurrence and show-when. Kiosk enables recurrence and
        ' count but not show-when. Scheduled enables show-when.
        frm.rbInstantMessage.Checked = True
        Assert.IsFalse(frm.cmbOccurs.Enabled)
        Assert.IsFalse(frm.pnlShowWhen.Enabled)
        frm.rbKioskAlert.Checked = True
        Assert.IsTrue(frm.cmbOccurs.Enabled)
        Assert.IsTrue(frm.txtCount.Enabled)
        Assert.IsFalse(frm.pnlShowWhen.Enabled)
        frm.rbScheduledAlert.Checked = True
        Assert.IsTrue(frm.pnlShowWhen.Enabled)
        frm.Close()
    End Sub

    <Test>
    Public Sub AlertPlaceholderGoesInAtTheCaret()
        Dim frm As New AlertsEdit(0)
        frm.Show()
        frm.txtMessage.Text = "Dear , welcome"
        ' The caret sits right after "Dear " (index 5) with nothing selected.
        frm.txtMessage.SelectionStart = 5
        frm.txtMessage.SelectionLength = 0
        ' The click goes through OnLinkClicked with the label's first link, as a user's click
        ' would. The placeholder is inserted at the caret, not appended.
        Raise(frm.LnkFirstName, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(frm.LnkFirstName.Links(0)))
        Assert.AreEqual("Dear <FirstName>, welcome", frm.txtMessage.Text)
        frm.Close()
    End Sub

#End Region

#Region " Reactions "

    <Test>
    Public Sub ReactionsNewSavesActiveReactionAndEditChangesIt()
        Dim list As Reactions = OpenFromMenu(Of Reactions)(TestHost.Main.miReactions)
        list.pbNew.PerformClick()
        Dim frm As ReactionsEdit = Newest(Of ReactionsEdit)()
        ' A new reaction defaults to Active before anything is typed.
        Assert.AreEqual("Active", frm.cmbStatus.Text)
        frm.txtDescription.Text = "Test Hives"
        Assert.IsEmpty(ClickSave(frm))
        Assert.AreEqual("Active", Scalar("select status from reactions where description = 'Test Hives'"))
        Assert.Contains("Test Hives", ListTexts(list.lvReactions, 1))
        frm.Close()

        SelectRow(list.lvReactions, "Test Hives")
        list.lvReactions.Focus()
        ' Double-clicking the selected row is the second way into the edit screen, besides a
        ' button.
        Raise(list.lvReactions, "OnDoubleClick", EventArgs.Empty)
        frm = Newest(Of ReactionsEdit)()
        Assert.AreEqual("Test Hives", frm.txtDescription.Text)
        frm.txtDescription.Text = "Test Hives, severe"
        Assert.IsEmpty(ClickSave(frm))
        ' A count of 1 shows the edit updated the existing row rather than adding one.
        Assert.AreEqual(1, CInt(Scalar("select count(*) from reactions where description = 'Test Hives, severe'")))
        Assert.Contains("Test Hives, severe", ListTexts(list.lvReactions, 1))
        frm.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub ReactionWithoutDescriptionIsRefused()
        Dim frm As New ReactionsEdit(0)
        frm.Show()
        Dim before As Object = Scalar("select count(*) from reactions")
        ' The first message shown names the missing field, and the count below shows nothing was
        ' inserted.
        Assert.That(ClickSave(frm)(0), Does.Contain("Please enter a value for the Description field."))
        Assert.AreEqual(before, Scalar("select count(*) from reactions"))
        frm.Close()
    End Sub

#End Region

#Region " Education "

    <Test>
    Public Sub EducationNewSavesResourceAndListShowsIt()
        Dim list As Education = OpenFromMenu(Of Education)(TestHost.Main.miEducation)
        list.pbNew.PerformClick()
        Dim frm As EducationEdit = Newest(Of EducationEdit)()
        Assert.AreEqual("Active", frm.cmbStatus.Text)
        ' The file picker on this screen is set to allow all files.
        Assert.IsTrue(frm.SwFileOpen1.AllFiles)
        frm.txtDescription.Text = "Test Back care"
        ' The launch path is saved as typed. Save does not need the file to exist.
        frm.txtLaunchPath.Text = "/tmp/test-backcare.pdf"
        Assert.IsEmpty(ClickSave(frm))
        Dim id As Integer = CInt(Scalar("select education_id from education where description = 'Test Back care'"))
        Assert.Greater(id, 1)
        Assert.AreEqual("Active", Scalar("select status from education where education_id = @id", P("@id", id)))
        Assert.Contains("Test Back care", ListTexts(list.lvEducation, 1))
        frm.Close()

        ' Edit opens the selected row; the change is written to the same row.
        SelectRow(list.lvEducation, "Test Back care")
        list.pbEdit.PerformClick()
        frm = Newest(Of EducationEdit)()
        ' Edit loads the launch path from the saved row.
        Assert.AreEqual("/tmp/test-backcare.pdf", frm.txtLaunchPath.Text)
        frm.txtDescription.Text = "Test Back care at home"
        Assert.IsEmpty(ClickSave(frm))
        ' The description change lands on the same education_id found after the first save.
        Assert.AreEqual("Test Back care at home", Scalar("select description from education where education_id = @id", P("@id", id)))
        Assert.Contains("Test Back care at home", ListTexts(list.lvEducation, 1))
        frm.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub EducationFilePickerFillsLink()
        Dim leaflet As String = IO.Path.Combine(IO.Path.GetTempPath(), "test-leaflet.pdf")
        ' The file is written first so the path typed into the dialog names a real file.
        IO.File.WriteAllText(leaflet, "leaflet")
        Dim frm As New EducationEdit(0)
        frm.Show()
        ' Answers the file dialog the button opens: types a file name and presses Open.
        Dim timer As New Timer With {.Interval = 100}
        ' Tick fires inside the modal dialog's message loop, because the button click below blocks
        ' until the dialog closes. Each tick returns until a modal form other than frm is open.
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f IsNot frm)
                                   If dialog Is Nothing Then Return
                                   ' The timer is stopped before typing and clicking, so this work
                                   ' runs only once.
                                   timer.Stop()
                                   Dim all As New List(Of Control)
                                   ' The lambda walks the control tree recursively, because the
                                   ' name box and the Open button sit at different depths in the
                                   ' dialog.
                                   Dim walk As Action(Of Control) = Sub(c)
                                                                        all.Add(c)
                                                                        For Each child As Control In c.Controls
                                                                            walk(child)
                                                                        Next
                                                                    End Sub
                                   walk(dialog)
                                   ' The file name box is taken as the first editable drop-down
                                   ' combo, and the full path is typed into it.
                                   all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = leaflet
                                   ' Button captions can carry an & mnemonic, which is stripped
                                   ' before comparing with "Open".
                                   all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                               End Sub
        timer.Start()
        frm.SwFileOpen1.PerformClick()
        ' The timer is disposed only after the dialog has closed and the click has returned.
        timer.Dispose()
        Assert.AreEqual(leaflet, frm.txtLaunchPath.Text)
        IO.File.Delete(leaflet)
        frm.Close()
    End Sub

    <Test>
    Public Sub EducationWithoutLinkIsRefused()
        Dim frm As New EducationEdit(0)
        frm.Show()
        frm.txtDescription.Text = "Test No link"
        Assert.That(ClickSave(frm)(0), Does.Contain("Please enter a value for the Link/Path field."))
        ' A count of 0 confirms that refusing the save wrote no row.
        Assert.AreEqual(0, CInt(Scalar("select count(*) from education where description = 'Test No link'")))
        frm.Close()
    End Sub

    <Test>
    Public Sub EducationLaunchStartsTheLink()
        ' The process id in the name keeps the marker apart from one left by another run.
        Dim marker As String = IO.Path.Combine(IO.Path.GetTempPath(), "test-launched-" & Process.GetCurrentProcess().Id)
        Dim script As String = marker & ".sh"
        ' The script's only job is to create the marker, so the marker's existence proves the
        ' script ran.
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch " & marker & vbLf)
        ' The execute bit is set and waited for, so the launch can run the script directly.
        Process.Start("chmod", "+x " & script).WaitForExit()
        ' The row is inserted straight into the table with a key from GetKey, bypassing the edit
        ' screen.
        Scalar("insert into education (education_id, description, status, launch_path) values (@id, 'Test Launch me', 'Active', @path)", P("@id", GetKey("education", "education_id")), P("@path", script))
        Dim list As Education = OpenFromMenu(Of Education)(TestHost.Main.miEducation)
        SelectRow(list.lvEducation, "Test Launch me")
        list.pbLaunch.PerformClick()
        Dim waited As Integer = 0
        ' The launched process runs independently. The loop polls every 100 ms for up to 100
        ' tries, about 10 seconds in total.
        While Not IO.File.Exists(marker) AndAlso waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        End While
        Assert.IsTrue(IO.File.Exists(marker))
        IO.File.Delete(marker)
        IO.File.Delete(script)
        list.Close()
    End Sub

    <Test>
    Public Sub ExternalButtonListsExternalResourcesOnly()
        Dim id As Integer = GetKey("education", "education_id")
        Scalar("insert into education (education_id, description, status, launch_path, external_source) values (@id, 'Test Vendor video', 'Active', 'https://example.org/test-video', 'Y')", P("@id", id))
        Dim list As Education = OpenFromMenu(Of Education)(TestHost.Main.miEducation)
        ' The main education list leaves out rows marked external_source 'Y'.
        Assert.IsFalse(ListTexts(list.lvEducation, 1).Contains("Test Vendor video"))
        list.pbExternal.PerformClick()
        Dim ext As melralin.solutions.chirowrite.administration.EducationResources = Newest(Of melralin.solutions.chirowrite.administration.EducationResources)()
        Assert.Contains("Test Vendor video", ListTexts(ext.lvEducation, 1))
        ' Non-external resources such as the earlier Back care rows must not appear in the
        ' external list.
        Assert.IsFalse(ListTexts(ext.lvEducation, 1).Any(Function(t) t.StartsWith("Test Back care")))

        ' Edit goes through EducationEdit and the external list reloads.
        SelectRow(ext.lvEducation, "Test Vendor video")
        ext.pbEdit.PerformClick()
        Dim frm As EducationEdit = Newest(Of EducationEdit)()
        Assert.AreEqual("Test Vendor video", frm.txtDescription.Text)
        frm.txtDescription.Text = "Test Vendor video 2"
        Assert.IsEmpty(ClickSave(frm))
        ' Saving through EducationEdit keeps the row marked external.
        Assert.AreEqual("Y", Scalar("select external_source from education where education_id = @id", P("@id", id)))
        ' The external list reloads after the save, as the main list does.
        Assert.Contains("Test Vendor video 2", ListTexts(ext.lvEducation, 1))
        frm.Close()
        ext.Close()
        list.Close()
    End Sub

#End Region

#Region " Roland-Morris and daily living "

    <Test>
    Public Sub RolandMorrisSavesStatementsAndLoadsThem()
        ' The Roland-Morris menu item opens the edit screen directly, not a list.
        Dim frm As RolandMorrisEdit = OpenFromMenu(Of RolandMorrisEdit)(TestHost.Main.miRolandMorris)
        frm.txt1.Text = "Test I stay at home most of the time."
        frm.txt24.Text = "Test I'm in bed most of the time."
        Assert.IsEmpty(ClickSave(frm))
        ' Box txtN is stored as roland_morris_id N for language 1, as shown for boxes 1 and 24.
        Assert.AreEqual("Test I stay at home most of the time.", Scalar("select description from roland_morris_text where roland_morris_id = 1 and language_id = 1"))
        Assert.AreEqual("Test I'm in bed most of the time.", Scalar("select description from roland_morris_text where roland_morris_id = 24 and language_id = 1"))
        ' Exactly 24 rows exist for language 1, one per statement box.
        Assert.AreEqual(24, CInt(Scalar("select count(*) from roland_morris_text where language_id = 1")))
        frm.Close()

        ' Saving again updates the rows in place; a new screen loads them.
        frm = OpenFromMenu(Of RolandMorrisEdit)(TestHost.Main.miRolandMorris)
        Assert.AreEqual("Test I'm in bed most of the time.", frm.txt24.Text)
        frm.txt2.Text = "Test I change position frequently."
        Assert.IsEmpty(ClickSave(frm))
        ' The count stays 24 after the second save, so saving updates existing rows rather than
        ' adding new ones.
        Assert.AreEqual(24, CInt(Scalar("select count(*) from roland_morris_text where language_id = 1")))
        Assert.AreEqual("Test I change position frequently.", Scalar("select description from roland_morris_text where roland_morris_id = 2 and language_id = 1"))
        frm.Close()
    End Sub

    <Test>
    Public Sub LanguageButtonOpensTranslationsWhereConfigSavesATranslation()
        ' The global is set only while the screen opens so its language button is shown. Finally
        ' restores False even if opening throws.
        gEnableKioskLanguageSelect = True
        Dim rm As RolandMorrisEdit
        Try
            rm = OpenFromMenu(Of RolandMorrisEdit)(TestHost.Main.miRolandMorris)
        Finally
            gEnableKioskLanguageSelect = False
        End Try
        Assert.IsTrue(rm.pbLanguage.Visible)
        rm.pbLanguage.PerformClick()
        Dim list As DailyLivingTranslations = Newest(Of DailyLivingTranslations)()
        ' The row is found by the area text in column 3. Column 4 holds the language and column 5
        ' the Y/N flag, which reads N before the save and Y after it.
        Dim row As ListViewItem = list.lvLanguages.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text.StartsWith("Walking:"))
        Assert.AreEqual("Spanish", row.SubItems(4).Text)
        Assert.AreEqual("N", row.SubItems(5).Text)
        row.Selected = True
        list.pbConfig.PerformClick()

        Dim frm As DailyLivingEdit = Newest(Of DailyLivingEdit)()
        ' The caption names the language of the pair being edited.
        Assert.AreEqual("Edit Assessment Area - Spanish", frm.Text)
        Assert.AreEqual("Walking: Pain does not limit how far I walk.", frm.txtArea.Text)
        frm.txtAlternateCode.Text = "Caminar: El dolor no limita cuanto camino."
        frm.txtDescription.Text = "El dolor me impide caminar mas de una milla."
        Assert.IsEmpty(ClickSave(frm))
        ' The description box is written to statement_2 of the language 2 translation row.
        Assert.AreEqual("El dolor me impide caminar mas de una milla.", Scalar("select statement_2 from daily_living_text where dla_id = 3 and language_id = 2 and screen_id = 162"))
        ' The row is looked up again because the list reloads after the save, which the flag
        ' turning Y shows.
        row = list.lvLanguages.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text.StartsWith("Walking:"))
        Assert.AreEqual("Y", row.SubItems(5).Text)
        frm.Close()

        ' Opening the pair again loads the saved translation.
        row.Selected = True
        list.pbConfig.PerformClick()
        frm = Newest(Of DailyLivingEdit)()
        Assert.AreEqual("Caminar: El dolor no limita cuanto camino.", frm.txtAlternateCode.Text)
        frm.Close()
        list.Close()
        rm.Close()
    End Sub

#End Region

#Region " Plans "

    ' Opens a new plan from the Plans list.
    Private Shared Function NewPlan(ByVal list As Plans) As PlanEdit
        list.pbNew.PerformClick()
        Return Newest(Of PlanEdit)()
    End Function

    Private Shared Function AvailableItem(ByVal frm As PlanEdit, ByVal description As String) As ListViewItem
        ' Column 4 of the available list holds the treatment name.
        Return frm.lvAvailableTreatments.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(4).Text = description)
    End Function

    <Test>
    Public Sub PlanLoadListsActiveTreatmentsAndDiagnosesOfLastVisit()
        ' A visit with one diagnosis for patient 9150 feeds the plan's diagnosis combo. The
        ' patient global is set only around opening the plan.
        Scalar("insert into visits (visit_id, patient_id) values (91501, 9150)")
        Scalar("insert into phys_exam_diagnosis (visit_id, diagnostic_id) values (91501, 6)")
        gnCurrentPatientId = 9150
        Dim list As Plans = OpenFromMenu(Of Plans)(TestHost.Main.miPlans)
        Dim frm As PlanEdit
        Try
            frm = NewPlan(list)
        Finally
            gnCurrentPatientId = 0
        End Try
        Assert.AreEqual("Add New Plan Type", frm.Text)
        Assert.AreEqual("Active", frm.cmbStatus.Text)
        Assert.IsTrue(frm.rbAll.Checked)
        ' All nine active treatments are listed while rbAll is checked.
        Assert.AreEqual(9, frm.lvAvailableTreatments.Items.Count)
        Assert.AreEqual(1, frm.cmbDiagnosis.Items.Count)
        ' The combo's single entry is the diagnosis of the last visit, shown starting with its
        ' code.
        Assert.That(frm.cmbDiagnosis.Items(0).ToString(), Does.StartWith("M54.50"))
        Assert.AreEqual(0, frm.fgSelectedTreatments.Rows.Count)
        frm.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub PlanFilterRadiosNarrowAvailableTreatments()
        ' PlanEdit(-1) opens a blank plan without going through the list.
        Dim frm As New PlanEdit(-1)
        frm.Show()
        ' Each filter radio reloads the available list: 3 adjustments, 2 rehab and 4 adjunctive,
        ' which add up to the 9 under All.
        frm.rbAdjustments.Checked = True
        Assert.AreEqual(3, frm.lvAvailableTreatments.Items.Count)
        frm.rbRehab.Checked = True
        Assert.AreEqual(New String() {"Therapeutic Exercise", "Neuromuscular Re-education"}, ListTexts(frm.lvAvailableTreatments, 4).ToArray())
        frm.rbAdjunctive.Checked = True
        Assert.AreEqual(4, frm.lvAvailableTreatments.Items.Count)
        frm.rbAll.Checked = True
        Assert.AreEqual(9, frm.lvAvailableTreatments.Items.Count)
        frm.Close()
    End Sub

    <Test>
    Public Sub PlanPurposeFollowsAutoPurposeAndInsertButton()
        Dim frm As New PlanEdit(-1)
        frm.Show()
        AvailableItem(frm, "Ultrasound").Selected = True
        ' Selecting Ultrasound fills in its purpose. After the box is cleared, selecting
        ' Mechanical Traction leaves it empty, and the insert button then fills in the selected
        ' treatment's purpose.
        Assert.AreEqual("To reduce inflammation.", frm.txtPurpose.Text)
        frm.txtPurpose.Text = ""
        AvailableItem(frm, "Mechanical Traction").Selected = True
        Assert.AreEqual("", frm.txtPurpose.Text)
        frm.pbInsertPurpose.PerformClick()
        Assert.AreEqual("To decompress the spine.", frm.txtPurpose.Text)
        frm.Close()
    End Sub

    <Test>
    Public Sub PlanAddBuildsTheRowAndRemoveTakesItOut()
        Dim frm As New PlanEdit(-1)
        frm.Show()
        AvailableItem(frm, "Electrical Stimulation").Selected = True
        ' The choices are 3 times per week, 15 minutes, for a duration of 2 weeks.
        frm.rbCount3.Checked = True
        frm.rbFreqWeek.Checked = True
        frm.rbTime15.Checked = True
        frm.rbDuration2.Checked = True
        frm.rbDurationWeek.Checked = True
        frm.pbAdd.PerformClick()
        Dim g As C1.Win.C1FlexGrid.C1FlexGrid = frm.fgSelectedTreatments
        Assert.AreEqual(1, g.Rows.Count)
        ' Columns 1 to 8 hold the value "4", count, frequency unit, minutes, duration count,
        ' duration unit, diagnosis (empty here) and purpose. Appending "" turns an empty cell into
        ' "" so the arrays compare.
        Assert.AreEqual(New String() {"4", "3", "week", "15", "2", "week", "", "To reduce pain and muscle spasm."}, _
            Enumerable.Range(1, 8).Select(Function(c) CStr(g(0, c)) & "").ToArray())
        ' Column 0 holds RTF text: the name in bold, then the count, frequency and minutes, then
        ' the duration, each on its own line.
        Dim rtf As String = CStr(g(0, 0))
        Assert.That(rtf, Does.StartWith("{\rtf1 \b Electrical Stimulation \b0 \par      3x per week for 15 minutes \par     duration of 2 weeks"))
        ' After Add, the option radios and the purpose box are reset for the next treatment.
        Assert.IsFalse(frm.rbCount3.Checked)
        Assert.AreEqual("", frm.txtPurpose.Text)

        ' Nothing selected: Add refuses.
        frm.lvAvailableTreatments.SelectedItems.Clear()
        Assert.That(Answering(DialogResult.OK, Sub() frm.pbAdd.PerformClick())(0), Does.Contain("Please select at treatment"))
        ' The refused Add leaves the grid at one row.
        Assert.AreEqual(1, g.Rows.Count)

        ' Setting Row makes the first row current, and Remove takes out that row.
        g.Row = 0
        frm.pbRemove.PerformClick()
        Assert.AreEqual(0, g.Rows.Count)
        frm.Close()
    End Sub

    <Test>
    Public Sub PlanCellsAreDrawnFromTheirRtf()
        Dim frm As New PlanEdit(-1)
        frm.Show()
        AvailableItem(frm, "Ultrasound").Selected = True
        frm.pbAdd.PerformClick()
        Dim drawn As New List(Of String)
        ' Handlers run in subscription order, so this one sees e.Handled as left by handlers
        ' attached earlier. True for column 0 means that code drew the cell itself.
        AddHandler frm.fgSelectedTreatments.OwnerDrawCell, Sub(s, e) If e.Col = 0 Then drawn.Add(CStr(e.Handled))
        frm.fgSelectedTreatments.Refresh()
        ' DrawToBitmap makes the grid paint now, raising OwnerDrawCell even if the form has not
        ' been painted on screen.
        Using bmp As New Bitmap(frm.fgSelectedTreatments.Width, frm.fgSelectedTreatments.Height)
            frm.fgSelectedTreatments.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
        End Using
        Assert.Contains("True", drawn)
        frm.Close()
    End Sub

    <Test>
    Public Sub PlanSaveWritesPlanAndTreatmentsAndKeepsDiagnosisOnResave()
        Scalar("insert into visits (visit_id, patient_id) values (91502, 9151)")
        Scalar("insert into phys_exam_diagnosis (visit_id, diagnostic_id) values (91502, 1)")
        Dim list As Plans = OpenFromMenu(Of Plans)(TestHost.Main.miPlans)
        gnCurrentPatientId = 9151
        Dim frm As PlanEdit
        Try
            frm = NewPlan(list)
        Finally
            gnCurrentPatientId = 0
        End Try
        frm.txtDescription.Text = "Test Acute neck"
        AvailableItem(frm, "Spinal Manipulation 1-2 Regions").Selected = True
        frm.rbCount3.Checked = True
        frm.rbFreqWeek.Checked = True
        ' A diagnosis is chosen only for the first treatment.
        frm.cmbDiagnosis.SelectedIndex = 0
        frm.pbAdd.PerformClick()
        AvailableItem(frm, "Hot/Cold Packs").Selected = True
        ' The radios were reset by the first Add, so only the time is set for Hot/Cold Packs.
        frm.rbTime15.Checked = True
        frm.pbAdd.PerformClick()
        ' The RTF of the first row names the linked diagnosis by code and text.
        Assert.That(CStr(frm.fgSelectedTreatments(0, 0)), Does.Contain("for diagnosis M54.2 - Cervicalgia"))
        Assert.IsEmpty(ClickSave(frm))
        Dim id As Integer = CInt(Scalar("select plan_id from plans where description = 'Test Acute neck'"))
        ' After the save, the screen shows the new plan's key.
        Assert.AreEqual(id.ToString(), frm.txtPlanId.Text)
        Assert.AreEqual("Active", Scalar("select status from plans where plan_id = @id", P("@id", id)))
        ' A new plan gets the highest sequence_no in the table.
        Assert.AreEqual(CInt(Scalar("select max(sequence_no) from plans")), CInt(Scalar("select sequence_no from plans where plan_id = @id", P("@id", id))))
        Assert.AreEqual(1, CInt(Scalar("select diagnostic_id from plan_treatments where plan_id = @id and treatment_id = 1", P("@id", id))))
        Assert.AreEqual("week", Scalar("select freq from plan_treatments where freq_count = '3' and plan_id = @id and treatment_id = 1", P("@id", id)))
        ' The treatment added without a diagnosis is stored with diagnostic_id NULL.
        Assert.IsInstanceOf(Of DBNull)(Scalar("select diagnostic_id from plan_treatments where plan_id = @id and treatment_id = 6", P("@id", id)))
        Assert.Contains("Test Acute neck", ListTexts(list.lvPlans, 1))
        frm.Close()

        ' Reopen, change the description and save: the treatments keep their diagnosis link.
        SelectRow(list.lvPlans, "Test Acute neck")
        list.pbEdit.PerformClick()
        frm = Newest(Of PlanEdit)()
        ' After reopening, the treatment linked to the diagnosis is read back as the second grid
        ' row.
        Assert.AreEqual(2, frm.fgSelectedTreatments.Rows.Count)
        Assert.That(CStr(frm.fgSelectedTreatments(1, 0)), Does.Contain("for diagnosis M54.2 - Cervicalgia"))
        frm.txtDescription.Text = "Test Acute neck pain"
        Assert.IsEmpty(ClickSave(frm))
        Assert.AreEqual("Test Acute neck pain", Scalar("select description from plans where plan_id = @id", P("@id", id)))
        ' Two treatment rows remain after the resave, so they are not duplicated.
        Assert.AreEqual(2, CInt(Scalar("select count(*) from plan_treatments where plan_id = @id", P("@id", id))))
        ' The diagnosis link survives the resave.
        Assert.AreEqual(1, CInt(Scalar("select diagnostic_id from plan_treatments where plan_id = @id and treatment_id = 1", P("@id", id))))
        frm.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub PlansEditWithoutSelectionAsksForARow()
        Dim list As Plans = OpenFromMenu(Of Plans)(TestHost.Main.miPlans)
        list.lvPlans.SelectedItems.Clear()
        ' Exactly one message is shown and no PlanEdit opens.
        Assert.AreEqual(New String() {"Please select a row before pressing Edit"}, Answering(DialogResult.OK, Sub() list.pbEdit.PerformClick()).ToArray())
        Assert.AreEqual(0, Application.OpenForms.OfType(Of PlanEdit)().Count())
        list.Close()
    End Sub

    <Test>
    Public Sub PlanWithoutDescriptionIsRefused()
        Dim frm As New PlanEdit(-1)
        frm.Show()
        Dim before As Object = Scalar("select count(*) from plans")
        Assert.That(ClickSave(frm)(0), Does.Contain("Please enter a value for the Description field."))
        Assert.AreEqual(before, Scalar("select count(*) from plans"))
        frm.Close()
    End Sub

    <Test>
    Public Sub PlanEraseFormDataEmptiesGridAndShowsFirstTab()
        Dim frm As New PlanEdit(-1)
        frm.Show()
        AvailableItem(frm, "Ultrasound").Selected = True
        frm.pbAdd.PerformClick()
        frm.SwTabControl1.SelectedIndex = 1
        ' EraseFormData empties the grid and switches back to the first tab.
        frm.EraseFormData()
        Assert.AreEqual(0, frm.fgSelectedTreatments.Rows.Count)
        Assert.AreEqual(0, frm.SwTabControl1.SelectedIndex)
        frm.Close()
    End Sub

#End Region

#Region " Phrase substituter "

    ' Opens the dialog as the clinical side does, runs the user's steps once it shows, and returns its result.
    Private Shared Function Substitute(ByVal tag As String, ByVal phrase As String, ByVal steps As Action(Of WorxPhraseSubstituter)) As DialogResult
        ' gTempString1 is cleared first so an earlier result cannot carry over, since the tests
        ' read the dialog's result from it.
        gTempString1 = ""
        Dim frm As New WorxPhraseSubstituter(tag, phrase)
        ' The steps run on Shown, inside the modal loop, because ShowDialog blocks until the
        ' dialog closes. The steps must end by closing it, or the call never returns.
        AddHandler frm.Shown, Sub() steps(frm)
        Return frm.ShowDialog()
    End Function

    ' Presses and releases the mouse over a list row, then clicks, as a user's click on the row does.
    Private Shared Sub ClickItem(ByVal frm As WorxPhraseSubstituter, ByVal row As Integer)
        ' y is the middle of the given row, assuming every row has the default height. With
        ' 20-pixel rows, row 2 gives 2*20 + 20\2 = 50.
        Dim y As Integer = row * frm.fgItems.Rows.DefaultSize + frm.fgItems.Rows.DefaultSize \ 2
        Raise(frm.fgItems, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, y, 0))
        Raise(frm.fgItems, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 20, y, 0))
        ' OnClick also receives a MouseEventArgs, as a real click on the grid supplies.
        Raise(frm.fgItems, "OnClick", New MouseEventArgs(MouseButtons.Left, 1, 20, y, 0))
    End Sub

    <Test>
    Public Sub SubstituterKeypadFillsTextTag()
        ' A "##" tag is filled from the keypad, and the grid of choices stays hidden.
        Dim result As DialogResult = Substitute("##Degrees", "Flexion to ##Degrees degrees", _
            Sub(f)
                Assert.AreEqual("Degrees", f.txtTag.Text)
                Assert.IsFalse(f.fgItems.Visible)
                ' Key presses 4, 5, 9 give "459". Clear last leaves "45", and decimal then 5 give
                ' "45.5".
                f.btn4.PerformClick()
                f.btn5.PerformClick()
                f.btn9.PerformClick()
                f.btnClearLast.PerformClick()
                f.btnDecimal.PerformClick()
                f.btn5.PerformClick()
                f.btnFinished.PerformClick()
            End Sub)
        Assert.AreEqual(DialogResult.OK, result)
        ' The tag in the phrase is replaced by the typed value.
        Assert.AreEqual("Flexion to 45.5 degrees", gTempString1)

        ' Start over empties the value; finishing empty asks first, and No keeps the dialog open.
        Dim asked As List(Of String) = Nothing
        result = Substitute("##Reps", "Do ##Reps reps", _
            Sub(f)
                f.btn3.PerformClick()
                f.btnStartOver.PerformClick()
                Assert.AreEqual("", f.txtValue.Text)
                ' No keeps the dialog open. Yes on the next press finishes with the empty value.
                asked = Answering(DialogResult.No, Sub() f.btnFinished.PerformClick())
                Assert.IsTrue(f.Visible)
                Answering(DialogResult.Yes, Sub() f.btnFinished.PerformClick())
            End Sub)
        Assert.That(asked(0), Does.Contain("No value has been entered for this tag."))
        ' The empty value replaces the tag, which leaves two spaces between the words.
        Assert.AreEqual("Do  reps", gTempString1)
    End Sub

    <Test>
    Public Sub SubstituterListJoinsPickedItemsInGridOrder()
        ' The tag carries its name first, then the choices Left, Right and Both, which fill the
        ' three grid rows.
        Dim result As DialogResult = Substitute("^^Side^Left^Right^Both^^", "Pain on the ^^Side^Left^Right^Both^^ side", _
            Sub(f)
                Assert.AreEqual("Side", f.txtTag.Text)
                Assert.AreEqual(3, f.fgItems.Rows.Count)
                ' The clicks pick Both (row 2) and Left (row 0), then click Right (row 1) twice,
                ' which selects it and then clears it again.
                ClickItem(f, 2)
                ClickItem(f, 0)
                ClickItem(f, 1)
                ClickItem(f, 1)
                Assert.AreEqual("Selected", f.fgItems.Rows(0).Style.Name)
                Assert.AreEqual("Normal", f.fgItems.Rows(1).Style.Name)
                f.btnFinished.PerformClick()
            End Sub)
        Assert.AreEqual(DialogResult.OK, result)
        ' The picked items are joined with " and " in grid order, not click order.
        Assert.AreEqual("Pain on the Left and Both side", gTempString1)
    End Sub

    <Test>
    Public Sub SubstituterDateTagTakesPickedDate()
        ' A "~~" tag shows the calendar instead of the grid.
        Dim picked As New Date(2024, 3, 5)
        Dim result As DialogResult = Substitute("~~Onset", "Onset on ~~Onset.", _
            Sub(f)
                Assert.IsTrue(f.C1Calendar1.Visible)
                Assert.IsFalse(f.fgItems.Visible)
                Dim month As MonthCalendar = f.C1Calendar1.Controls.OfType(Of MonthCalendar)().First()
                ' The date is chosen by raising DateSelected on the calendar's inner
                ' MonthCalendar.
                Raise(month, "OnDateSelected", New DateRangeEventArgs(picked, picked))
                f.btnFinished.PerformClick()
            End Sub)
        Assert.AreEqual(DialogResult.OK, result)
        ' The date goes into the phrase in short-date form.
        Assert.AreEqual("Onset on " & picked.ToShortDateString() & ".", gTempString1)

        ' Start over drops the picked date too.
        Substitute("~~Onset", "Onset on ~~Onset.", _
            Sub(f)
                Raise(f.C1Calendar1.Controls.OfType(Of MonthCalendar)().First(), "OnDateSelected", New DateRangeEventArgs(picked, picked))
                f.btnStartOver.PerformClick()
                Answering(DialogResult.Yes, Sub() f.btnFinished.PerformClick())
            End Sub)
        ' Start over cleared the picked date, so the tag is replaced by nothing.
        Assert.AreEqual("Onset on .", gTempString1)
    End Sub

#End Region

End Class
