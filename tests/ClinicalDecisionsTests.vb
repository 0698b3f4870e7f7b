' Clinical decision rules and patient reminders: both lists opened from the main menu, their edit forms
' opened by the lists' buttons, triggers set through the report designer dialog, rules assigned to security groups.
Public Class ClinicalDecisionsTests

    ''' <summary>
    ''' Collects one column of a grid as strings, starting at row 1 so the header row is skipped.
    ''' Index i of the result is grid row i + 1, which RowOf relies on.
    ''' </summary>
    Private Shared Function Column(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal col As Integer) As List(Of String)
        Dim values As New List(Of String)
        For r As Integer = 1 To grid.Rows.Count - 1
            values.Add(CStr(grid(r, col)))
        Next
        Return values
    End Function

    Private Shared Function RowOf(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal col As Integer, ByVal value As String) As Integer
        ' Turns the list index back into a grid row by adding 1. A code at list index 3 gives row
        ' 4. A missing value gives IndexOf -1 and so row 0, the header row, which leaves no code
        ' selected.
        Return Column(grid, col).IndexOf(value) + 1
    End Function

    ' Chooses a list entry as the user does.
    Private Shared Sub Pick(ByVal combo As ComboBox, ByVal text As String)
        ' FindStringExact returns -1 when no entry matches, and that clears the selection. Setting
        ' SelectedIndex raises the same selection-change handling that a user's choice does, so
        ' the form's filters react.
        combo.SelectedIndex = combo.FindStringExact(text)
    End Sub

    Private Shared Function Count(ByVal sql As String) As Integer
        ' Meant for COUNT(*) queries; CInt converts the single value the query returns.
        Return CInt(Scalar(sql))
    End Function

    ''' <summary>
    ''' Seeds a rule with fixed placeholder fields and status Active. "Decision" rows show in the
    ''' Clinical Decisions list and "Reminder" rows in Patient Reminders. medline_type '2' makes an
    ''' edited rule load with its Laboratory box ticked, as the edit test checks.
    ''' </summary>
    Private Shared Sub AddRule(ByVal id As Integer, ByVal name As String, ByVal ruleType As String)
        Scalar("INSERT INTO clinical_decisions (decision_id, name, description, status, rule_type, medline_code, medline_type, bibliography) VALUES (" &
               id & ", '" & name & "', 'Desc " & name & "', 'Active', '" & ruleType & "', 'MC', '2', 'Bib')")
    End Sub

    ' Runs click, and while its modal report designer is open fills it through fill, then presses the named button.
    Private Shared Sub InDesigner(ByVal click As Action, ByVal fill As Action(Of SchedulerShared.ReportDesigner), ByVal button As String)
        ' A WinForms timer ticks on the UI thread, and that thread keeps pumping messages while
        ' the modal designer is shown. That is how the handler can reach the dialog while click is
        ' still blocked. So the timer must be started before click runs.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As SchedulerShared.ReportDesigner = Application.OpenForms.OfType(Of SchedulerShared.ReportDesigner)().FirstOrDefault()
                                   ' Polls every 100 ms until the designer is among the open
                                   ' forms; before that, each tick does nothing.
                                   If dlg Is Nothing Then Return
                                   ' Stopped before filling, so a later tick can't fill the same
                                   ' dialog a second time while fill is still running.
                                   timer.Stop()
                                   fill(dlg)
                                   ' Pressing OK or Cancel closes the modal designer, which lets
                                   ' click return.
                                   Field(Of Button)(dlg, button).PerformClick()
                               End Sub
        timer.Start()
        Try
            click()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    Private Shared Function Field(Of T)(ByVal dlg As Object, ByVal name As String) As T
        ' VB backs each WithEvents control with a private field named with a leading underscore.
        ' So the plain name is tried first and then "_" & name. If neither exists, GetField yields
        ' Nothing and GetValue throws.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Return CType(If(dlg.GetType().GetField(name, flags), dlg.GetType().GetField("_" & name, flags)).GetValue(dlg), T)
    End Function

    ' Adds one trigger line in the designer as its user does: fill the inputs, press Add.
    Private Shared Sub AddTrigger(ByVal dlg As SchedulerShared.ReportDesigner, ByVal andOr As String, ByVal col As String, ByVal op As String, ByVal criteria As String, ByVal type As String, ByVal table As String)
        Field(Of ComboBox)(dlg, "cmbAndOr").Text = andOr
        Field(Of TextBox)(dlg, "txtColumn").Text = col
        Field(Of ComboBox)(dlg, "cmbOperator").Text = op
        Field(Of TextBox)(dlg, "txtCriteria").Text = criteria
        Field(Of ComboBox)(dlg, "cmbType").Text = type
        Field(Of TextBox)(dlg, "txtTable").Text = table
        ' Add reads the inputs only when pressed, so all six must be set first. For example, ("",
        ' age, >, 65, Number, patients) followed by ("AND", sex, =, F, Text, patients) yields
        ' "patients.age > 65 AND patients.sex = 'F'".
        Field(Of Button)(dlg, "btnAdd").PerformClick()
    End Sub

    ' Brings a tab page to the front, as its buttons act only when shown.
    Private Shared Sub ShowTab(ByVal e As ClinicalDecisionsEdit, ByVal page As TabPage)
        e.tbPatientReminders.SelectedTab = page
    End Sub

    Private Shared Function OpenReminder(ByVal id As Integer) As ClinicalDecisionsEdit
        ' Opening through the Patient Reminders menu item puts the list in reminder mode. An id of
        ' 0 means New; any other id selects that row and presses Edit. The list is closed
        ' afterwards, and the edit form it opened is fetched as the newest ClinicalDecisionsEdit.
        Dim f As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miPatientReminders)
        If id = 0 Then
            f.pbNew.PerformClick()
        Else
            SelectId(f.lvDecisionList, id)
            f.pbEdit.PerformClick()
        End If
        f.Close()
        Return Newest(Of ClinicalDecisionsEdit)()
    End Function

    Private Shared Function NewDecisionRule() As ClinicalDecisionsEdit2
        ' Same path as OpenReminder, but through the Clinical Decisions menu item and always with
        ' New. It returns the ClinicalDecisionsEdit2 form that list opens.
        Dim f As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miClinicalDecisions)
        f.pbNew.PerformClick()
        f.Close()
        Return Newest(Of ClinicalDecisionsEdit2)()
    End Function

    ' --- ClinicalDecisions list ---

    <Test>
    Public Sub ListsShowDecisionRulesOrRemindersByMenu()
        ' One row of each rule_type, so that each list can be shown to hold its own row and not
        ' the other.
        AddRule(9101, "CD List Rule", "Decision")
        AddRule(9102, "CD List Reminder", "Reminder")
        Dim d As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miClinicalDecisions)
        Assert.Contains("9101", Ids(d.lvDecisionList))
        Assert.IsFalse(Ids(d.lvDecisionList).Contains("9102"))
        SelectId(d.lvDecisionList, 9101)
        Assert.AreEqual("CD List Rule", d.lvDecisionList.SelectedItems(0).SubItems(1).Text)
        Assert.AreEqual("Active", d.lvDecisionList.SelectedItems(0).SubItems(2).Text)
        ' The Assign button shows only in decision-rule mode; the reminder list hides it.
        Assert.IsTrue(d.pbAssign.Visible)
        d.Close()
        Dim r As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miPatientReminders)
        Assert.AreEqual("Patient Reminders", r.Text)
        ' The same form serves both menus; in reminder mode the caption and the second column
        ' header change.
        Assert.AreEqual("Reminders", r.lvDecisionList.Columns(1).Text)
        Assert.Contains("9102", Ids(r.lvDecisionList))
        Assert.IsFalse(Ids(r.lvDecisionList).Contains("9101"))
        Assert.IsFalse(r.pbAssign.Visible)
        r.Close()
    End Sub

    <Test>
    Public Sub EditAndAssignWithoutSelectionAskForRow()
        Dim d As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miClinicalDecisions)
        ' With nothing selected, Edit and Assign each show exactly one prompt and open no form.
        d.lvDecisionList.SelectedItems.Clear()
        CollectionAssert.AreEqual({"Please select a row before pressing Edit"}, Answering(DialogResult.OK, Sub() d.pbEdit.PerformClick()))
        CollectionAssert.AreEqual({"Please select a row before pressing Assign"}, Answering(DialogResult.OK, Sub() d.pbAssign.PerformClick()))
        d.Close()
    End Sub

    ' --- Patient reminders: ClinicalDecisionsEdit ---

    <Test>
    Public Sub ReminderCodeSearchFiltersByCategoryTextAndCode()
        Dim e As ClinicalDecisionsEdit = OpenReminder(0)
        Assert.AreEqual("Add New Patient Reminder", e.Text)
        ' Unfiltered, the grid holds M54.2 but not 847.0.
        Assert.Contains("M54.2", Column(e.fgAvailableCodes, 1))
        Assert.IsFalse(Column(e.fgAvailableCodes, 1).Contains("847.0"))
        Pick(e.cmbCategories, "Lumbar")
        ' The Lumbar category narrows the grid to these four codes, in this order.
        CollectionAssert.AreEqual({"M54.50", "M99.03", "M54.16", "S33.5XXA"}, Column(e.fgAvailableCodes, 1))
        e.txtContains.Text = "lumbar"
        ' Setting Text raises no KeyUp, so the private handler is invoked directly. The text
        ' filter combines with the category: "lumbar" drops M54.50 and keeps the other three.
        e.GetType().GetMethod("txtContains_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(e, {e.txtContains, New KeyEventArgs(Keys.R)})
        CollectionAssert.AreEqual({"M99.03", "M54.16", "S33.5XXA"}, Column(e.fgAvailableCodes, 1))
        ' Clearing both the category and the text leaves only the code-prefix filter, so "M99"
        ' matches three codes.
        Pick(e.cmbCategories, "")
        e.txtContains.Text = ""
        e.txtIcdCode.Text = "M99"
        e.GetType().GetMethod("txtIcdCode_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(e, {e.txtIcdCode, New KeyEventArgs(Keys.D9)})
        CollectionAssert.AreEqual({"M99.01", "M99.02", "M99.03"}, Column(e.fgAvailableCodes, 1))
        e.Close()
    End Sub

    <Test>
    Public Sub ReminderCodesMoveBetweenAvailableAndChosen()
        Dim e As ClinicalDecisionsEdit = OpenReminder(0)
        ' The Conditions page must be in front, or Add and Remove do nothing.
        ShowTab(e, e.TabPage3)
        e.fgAvailableCodes.Row = RowOf(e.fgAvailableCodes, 1, "G44.209")
        e.btnAdd.PerformClick()
        CollectionAssert.AreEqual({"G44.209"}, Column(e.fgQueryCodes, 1))
        ' A chosen code leaves the available grid. That is why the Headache category now shows
        ' only G43.909.
        Assert.IsFalse(Column(e.fgAvailableCodes, 1).Contains("G44.209"))
        Pick(e.cmbCategories, "Headache")
        CollectionAssert.AreEqual({"G43.909"}, Column(e.fgAvailableCodes, 1))
        ' Row 0 is the header, meaning no code is selected. Remove then shows a message and leaves
        ' the one chosen code in place; 2 rows means the header plus that code.
        e.fgQueryCodes.Row = 0
        Assert.IsNotEmpty(Answering(DialogResult.OK, Sub() e.btnRemove.PerformClick()))
        Assert.AreEqual(2, e.fgQueryCodes.Rows.Count)
        e.fgQueryCodes.Row = 1
        e.btnRemove.PerformClick()
        Assert.AreEqual(1, e.fgQueryCodes.Rows.Count)
        ' Removing the code returns it to the available grid.
        Assert.Contains("G44.209", Column(e.fgAvailableCodes, 1))
        e.Close()
    End Sub

    <Test>
    Public Sub ReminderLabMedicationAndAllergyListsAddAndRemove()
        Dim e As ClinicalDecisionsEdit = OpenReminder(0)
        ShowTab(e, e.TabPage5)
        Pick(e.cmbTestName, "TSH")
        Pick(e.cmbLogicalValueExpression, ">")
        e.pbAdd.PerformClick()
        ' Test name and operator alone are not enough; a line without a value is not added.
        Assert.AreEqual(0, e.lvLabResultSearch.Items.Count, "a lab line needs a value")
        e.txtResultValue.Text = "4.5"
        e.pbAdd.PerformClick()
        ' A line's subitems hold the test, the operator and the value, and the value box is
        ' cleared after Add.
        Assert.AreEqual({"TSH", ">", "4.5"}, e.lvLabResultSearch.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
        Assert.AreEqual("", e.txtResultValue.Text)
        ' Remove acts on the selected item, so the line is selected first.
        e.lvLabResultSearch.Items(0).Selected = True
        e.pbRemove.PerformClick()
        Assert.AreEqual(0, e.lvLabResultSearch.Items.Count)
        ShowTab(e, e.TabPage4)
        Pick(e.cmbMedications, "Warfarin 5 mg tablet")
        e.pbAddMedication.PerformClick()
        CollectionAssert.AreEqual({"Warfarin 5 mg tablet"}, Ids(e.lvMedications))
        e.lvMedications.Items(0).Selected = True
        e.pbRemoveMedication.PerformClick()
        Assert.AreEqual(0, e.lvMedications.Items.Count)
        ShowTab(e, e.AllergyTab)
        Pick(e.cmbMedAllergy, "Latex")
        e.pbAddAllergy.PerformClick()
        CollectionAssert.AreEqual({"Latex"}, Ids(e.lvAllergyList))
        e.lvAllergyList.Items(0).Selected = True
        e.pbRemoveAllergy.PerformClick()
        Assert.AreEqual(0, e.lvAllergyList.Items.Count)
        e.Close()
    End Sub

    <Test>
    Public Sub ReminderAgeAndDateCriteriaControls()
        Dim e As ClinicalDecisionsEdit = OpenReminder(0)
        ' Between is the only choice shown here that shows the end-age box.
        Pick(e.cmbAgeSearchType, "Between")
        Assert.IsTrue(e.txtAgeEnd.Visible)
        e.txtAgeBegin.Text = "40"
        Pick(e.cmbAgeSearchType, "Equal to")
        Assert.IsFalse(e.txtAgeEnd.Visible)
        ' Switching away from Between hides the end box and also clears the begin age.
        Assert.AreEqual("", e.txtAgeBegin.Text)
        e.cbIncludeDate.Checked = True
        Assert.IsTrue(e.dtpFromDate.Enabled AndAlso e.dtpToDate.Enabled)
        e.dtpFromDate.Value = Today.AddDays(10)
        ' Moving the from-date forward pushes the to-date's minimum, and its value, up to match.
        ' With from = today + 10, both become today + 10.
        Assert.AreEqual(Today.AddDays(10), e.dtpToDate.MinDate)
        Assert.AreEqual(Today.AddDays(10), e.dtpToDate.Value)
        e.cbIncludeDate.Checked = False
        ' Unticking the date option disables both pickers again.
        Assert.IsFalse(e.dtpFromDate.Enabled OrElse e.dtpToDate.Enabled)
        e.Close()
    End Sub

    <Test>
    Public Sub NewReminderSavesRuleAndCriteriaAndReloadsList()
        ' The list is opened here rather than through OpenReminder, so it stays open and its
        ' reload after the save can be checked.
        Dim list As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miPatientReminders)
        list.pbNew.PerformClick()
        Dim e As ClinicalDecisionsEdit = Newest(Of ClinicalDecisionsEdit)()
        e.txtName.Text = "CD New Reminder"
        e.txtDescription.Text = "Flu shot due"
        Pick(e.cmbStatus, "Active")
        Pick(e.cmbFreqPeriod, "Months")
        e.txtFreqCount.Text = "6"
        Pick(e.cmbAgeSearchType, "Between")
        e.txtAgeBegin.Text = "50"
        e.txtAgeEnd.Text = "70"
        e.cbIncludeDate.Checked = True
        ShowTab(e, e.TabPage3)
        e.fgAvailableCodes.Row = RowOf(e.fgAvailableCodes, 1, "M54.2")
        e.btnAdd.PerformClick()
        ShowTab(e, e.TabPage5)
        Pick(e.cmbTestName, "TSH")
        Pick(e.cmbLogicalValueExpression, ">")
        e.txtResultValue.Text = "4.5"
        ' The And/Or choice is read when Add is pressed, so the lab line stores OR.
        e.rbOr.Checked = True
        e.pbAdd.PerformClick()
        ShowTab(e, e.TabPage4)
        Pick(e.cmbMedications, "Warfarin 5 mg tablet")
        e.pbAddMedication.PerformClick()
        ShowTab(e, e.AllergyTab)
        Pick(e.cmbMedAllergy, "Latex")
        e.pbAddAllergy.PerformClick()
        ' An empty result means the save showed no message. The validation test below shows the
        ' same call returning the message text.
        Assert.IsEmpty(SaveForm(e))
        ' The id the save assigns is shown in txtDecisionId and is used to find the saved rows.
        Dim id As Integer = CInt(e.txtDecisionId.Text)
        Assert.Greater(id, 0)
        Dim w As String = " WHERE decision_id = " & id
        ' One pipe-joined query checks every header column at once. include_dates is stored as Y
        ' from the ticked date option.
        Assert.AreEqual("Reminder|Active|Months|6|Between|50|70|Y", Scalar("SELECT rule_type || '|' || status || '|' || freq_period || '|' || freq_count || '|' || age_condition || '|' || age_begin || '|' || age_end || '|' || include_dates FROM clinical_decisions" & w))
        ' Code M54.2 is stored by its id, which here is 1.
        Assert.AreEqual(1, Scalar("SELECT diagnosis_code_id FROM clinical_decisions_conditions" & w))
        Assert.AreEqual("TSH|>|4.5|OR", Scalar("SELECT test_name || '|' || measure || '|' || value || '|' || and_or FROM clinical_decisions_laboratory" & w))
        Assert.AreEqual("Warfarin 5 mg tablet", Scalar("SELECT medication FROM clinical_decisions_medications" & w))
        Assert.AreEqual("Latex", Scalar("SELECT medication FROM clinical_decisions_allergy" & w))
        ' After saving, the still-open list is reloaded and shows the new id.
        Assert.Contains(CStr(id), Ids(list.lvDecisionList))
        e.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub ReminderWithoutNameOrDescriptionIsNotSaved()
        Dim e As ClinicalDecisionsEdit = OpenReminder(0)
        Dim before As Integer = Count("SELECT COUNT(*) FROM clinical_decisions")
        ' Both missing-field messages come in one box, joined by CRLF. The row count stays
        ' unchanged.
        CollectionAssert.AreEqual({"Please enter a name for the rule before proceeding." & vbCrLf & "Please enter the description text for the rule before proceeding."}, SaveForm(e))
        Assert.AreEqual(before, Count("SELECT COUNT(*) FROM clinical_decisions"))
        e.Close()
    End Sub

    <Test>
    Public Sub EditReminderLoadsCriteriaAndResaveKeepsThem()
        AddRule(9111, "CD Edit Reminder", "Reminder")
        ' AddRule writes no age criteria, so they are set here to check that Between and both ages
        ' load.
        Scalar("UPDATE clinical_decisions SET age_condition = 'Between', age_begin = '20', age_end = '30' WHERE decision_id = 9111")
        ' diagnosis_code_id 6 loads as M54.50 in the chosen-codes grid.
        Scalar("INSERT INTO clinical_decisions_conditions (decision_id, condition_id, diagnosis_code_id) VALUES (9111, 9111, 6)")
        Scalar("INSERT INTO clinical_decisions_laboratory (decision_id, lab_results_id, test_name, measure, value, and_or) VALUES (9111, 9111, 'LDL Cholesterol', '>=', '160', 'OR')")
        Scalar("INSERT INTO clinical_decisions_medications (decision_id, medication_id, medication) VALUES (9111, 9111, 'Naproxen 500 mg tablet')")
        Scalar("INSERT INTO clinical_decisions_allergy (decision_id, allergy_id, medication) VALUES (9111, 9111, 'Opioids')")
        Dim e As ClinicalDecisionsEdit = OpenReminder(9111)
        Assert.AreEqual("Edit Existing Reminder", e.Text)
        Assert.AreEqual("CD Edit Reminder", e.txtName.Text)
        Assert.AreEqual("Between", e.cmbAgeSearchType.Text)
        Assert.IsTrue(e.txtAgeEnd.Visible)
        Assert.AreEqual("30", e.txtAgeEnd.Text)
        CollectionAssert.AreEqual({"M54.50"}, Column(e.fgQueryCodes, 1))
        CollectionAssert.AreEqual({"LDL Cholesterol"}, Ids(e.lvLabResultSearch))
        ' The stored and_or value of OR on the lab line loads as the Or button being checked.
        Assert.IsTrue(e.rbOr.Checked)
        CollectionAssert.AreEqual({"Naproxen 500 mg tablet"}, Ids(e.lvMedications))
        CollectionAssert.AreEqual({"Opioids"}, Ids(e.lvAllergyList))
        e.txtDescription.Text = "Changed"
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("Changed", Scalar("SELECT description FROM clinical_decisions WHERE decision_id = 9111"))
        ' Resaving must leave exactly one row in each child table, neither duplicating the loaded
        ' criteria nor dropping them.
        For Each t As String In {"conditions", "laboratory", "medications", "allergy"}
            Assert.AreEqual(1, Count("SELECT COUNT(*) FROM clinical_decisions_" & t & " WHERE decision_id = 9111"), t)
        Next
        Assert.AreEqual(6, Scalar("SELECT diagnosis_code_id FROM clinical_decisions_conditions WHERE decision_id = 9111"))
        e.Close()
    End Sub

    ' --- Decision rules: ClinicalDecisionsEdit2 and the report designer ---

    <Test>
    Public Sub NewDecisionRuleWithTriggersFromDesignerSaves()
        Dim list As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miClinicalDecisions)
        list.pbNew.PerformClick()
        Dim e As ClinicalDecisionsEdit2 = Newest(Of ClinicalDecisionsEdit2)()
        Assert.AreEqual("Add New Clinical Decisions", e.Text)
        ' A new rule starts with status Active.
        Assert.AreEqual("Active", e.cmbStatus.Text)
        InDesigner(Sub() e.pbConfigure.PerformClick(), Sub(dlg)
                                                            AddTrigger(dlg, "", "age", ">", "65", "Number", "patients")
                                                            AddTrigger(dlg, "AND", "sex", "=", "F", "Text", "patients")
                                                        End Sub, "btnOK")
        ' Column 2 of fgWhere holds the trigger's column name. Column 4 holds the criteria and
        ' column 5 the type, as the edit test reads.
        CollectionAssert.AreEqual({"age", "sex"}, Column(e.fgWhere, 2))
        ' Each trigger becomes table.column operator criteria. Text criteria are quoted ('F');
        ' Number criteria are not (65).
        Assert.AreEqual("patients.age > 65 AND patients.sex = 'F'", e.txtDecisionSql.Text)
        e.txtName.Text = "CD New Rule"
        e.txtDescription.Text = "Bone density"
        e.txtBibliography.Text = "Guideline 2020"
        e.txtMedlineCode.Text = "M81.0"
        ' Ticking Medications is what stores medline_type 1.
        e.cbMedications.Checked = True
        Assert.IsEmpty(SaveForm(e))
        Dim id As Integer = CInt(e.txtDecisionId.Text)
        Assert.Greater(id, 0)
        Assert.AreEqual("Decision|1|CD New Rule|patients.age > 65 AND patients.sex = 'F'", Scalar("SELECT rule_type || '|' || medline_type || '|' || name || '|' || decision_sql FROM clinical_decisions WHERE decision_id = " & id))
        ' The inner ORDER BY custom_where_id keeps group_concat in the order the triggers were
        ' added. The first trigger's empty and_or gives the leading comma.
        Assert.AreEqual(",age,>,65|AND,sex,=,F", Scalar("SELECT group_concat(and_or || ',' || column_name || ',' || operator || ',' || criteria, '|') FROM (SELECT * FROM clinical_decisions_where WHERE decision_id = " & id & " ORDER BY custom_where_id)"))
        Assert.AreEqual("patients|patients", Scalar("SELECT group_concat(table_name, '|') FROM clinical_decisions_where WHERE decision_id = " & id))
        ' Saving a new rule writes one audit row for the trigger and one for the status.
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM audit_log WHERE description = 'CD New Rule - trigger'"))
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM audit_log WHERE description = 'CD New Rule - status'"))
        Assert.Contains(CStr(id), Ids(list.lvDecisionList))
        e.Close()
        list.Close()
    End Sub

    <Test>
    Public Sub EditDecisionRuleLoadsTriggersAndDesignerEditsOrCancels()
        AddRule(9121, "CD Edit Rule", "Decision")
        ' One stored trigger, age < 18, which the edit form must load into fgWhere.
        Scalar("INSERT INTO clinical_decisions_where (decision_id, custom_where_id, and_or, column_name, table_name, criteria, operator, type) VALUES (9121, 9121, '', 'age', 'patients', '18', '<', 'Number')")
        Dim list As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miClinicalDecisions)
        SelectId(list.lvDecisionList, 9121)
        list.pbEdit.PerformClick()
        list.Close()
        Dim e As ClinicalDecisionsEdit2 = Newest(Of ClinicalDecisionsEdit2)()
        Assert.AreEqual("Edit Existing Decisions", e.Text)
        Assert.AreEqual("CD Edit Rule", e.txtName.Text)
        ' medline_type '2' from AddRule loads as the Laboratory box being ticked.
        Assert.IsTrue(e.cbLaboratory.Checked)
        CollectionAssert.AreEqual({"age"}, Column(e.fgWhere, 2))
        Assert.AreEqual("Number", e.fgWhere(1, 5))
        ' Cancel discards the trigger added in the designer, so fgWhere keeps only the stored one.
        InDesigner(Sub() e.pbConfigure.PerformClick(), Sub(dlg) AddTrigger(dlg, "OR", "x", "=", "1", "Text", ""), "btnCancel")
        CollectionAssert.AreEqual({"age"}, Column(e.fgWhere, 2))
        InDesigner(Sub() e.pbConfigure.PerformClick(), Sub(dlg)
                                                            ' The designer lists the current triggers. Selecting
                                                            ' the first, changing its criteria and pressing
                                                            ' Update edits it in place.
                                                            Field(Of ListView)(dlg, "lvWhere").Items(0).Selected = True
                                                            Field(Of TextBox)(dlg, "txtCriteria").Text = "21"
                                                            Field(Of Button)(dlg, "btnUpdate").PerformClick()
                                                        End Sub, "btnOK")
        Assert.AreEqual("21", e.fgWhere(1, 4))
        Assert.IsEmpty(SaveForm(e))
        Assert.AreEqual("21", Scalar("SELECT criteria FROM clinical_decisions_where WHERE decision_id = 9121"))
        ' decision_sql is rebuilt from the triggers on save, so the new criteria appear in it.
        Assert.AreEqual("patients.age < 21", Scalar("SELECT decision_sql FROM clinical_decisions WHERE decision_id = 9121"))
        ' The trigger audit holds values as and_or,column,operator,criteria; the empty and_or
        ' gives the leading comma.
        Assert.AreEqual(",age,<,18", Scalar("SELECT old_value FROM audit_log WHERE description = 'CD Edit Rule - trigger'"))
        InDesigner(Sub() e.pbConfigure.PerformClick(), Sub(dlg)
                                                            Field(Of ListView)(dlg, "lvWhere").Items(0).Selected = True
                                                            Field(Of TextBox)(dlg, "txtCriteria").Text = "30"
                                                            Field(Of Button)(dlg, "btnUpdate").PerformClick()
                                                        End Sub, "btnOK")
        Assert.IsEmpty(SaveForm(e))
        ' The second edit's audit takes its old value from the last save (21), not the first load
        ' (18). DESC LIMIT 1 picks that newest audit row.
        Assert.AreEqual(",age,<,21|,age,<,30", Scalar("SELECT old_value || '|' || new_value FROM audit_log WHERE description = 'CD Edit Rule - trigger' ORDER BY audit_id DESC LIMIT 1"))
        ' Removing every trigger leaves none in the grid, so the rule can't be saved without one.
        InDesigner(Sub() e.pbConfigure.PerformClick(), Sub(dlg)
                                                            Field(Of ListView)(dlg, "lvWhere").Items(0).Selected = True
                                                            Field(Of Button)(dlg, "btnRemove").PerformClick()
                                                        End Sub, "btnOK")
        ' One row means only the header is left.
        Assert.AreEqual(1, e.fgWhere.Rows.Count)
        ' Single requires exactly one message box.
        StringAssert.Contains("You must enter trigger(s)", SaveForm(e).Single())
        e.Close()
    End Sub

    <Test>
    Public Sub DesignerIsDisposedOnceClosed()
        Dim e As ClinicalDecisionsEdit2 = NewDecisionRule()
        Dim designer As SchedulerShared.ReportDesigner = Nothing
        ' The fill step only keeps a reference to the dialog before cancelling, so its state can
        ' be checked after the edit form closes.
        InDesigner(Sub() e.pbConfigure.PerformClick(), Sub(dlg) designer = dlg, "btnCancel")
        e.Close()
        ' The designer must be disposed by the time the edit form has closed.
        Assert.IsTrue(designer.IsDisposed)
    End Sub

    <Test>
    Public Sub MedlineTypeBoxesAreOneChoice()
        Dim e As ClinicalDecisionsEdit2 = NewDecisionRule()
        ' The three type boxes act as one choice. Each tick clears the last one and sets
        ' txtMedlineType: Diagnosis 0, Laboratory 2, Medications 1.
        e.cbDiagnosis.Checked = True
        Assert.AreEqual("0", e.txtMedlineType.Text)
        e.cbLaboratory.Checked = True
        Assert.IsFalse(e.cbDiagnosis.Checked)
        Assert.AreEqual("2", e.txtMedlineType.Text)
        e.cbMedications.Checked = True
        Assert.IsFalse(e.cbLaboratory.Checked)
        Assert.AreEqual("1", e.txtMedlineType.Text)
        e.Close()
    End Sub

    <Test>
    Public Sub DecisionRuleNeedsFieldsAndTriggers()
        Dim e As ClinicalDecisionsEdit2 = NewDecisionRule()
        Dim before As Integer = Count("SELECT COUNT(*) FROM clinical_decisions")
        Dim shown As List(Of String) = SaveForm(e)
        Assert.AreEqual(1, shown.Count)
        ' With every field empty, the save shows a single box of six CRLF-separated lines, the
        ' last about triggers, and adds no row.
        Assert.AreEqual(6, shown(0).Split({vbCrLf}, StringSplitOptions.None).Length)
        StringAssert.Contains("You must enter trigger(s) for this clinical decision rule.", shown(0))
        Assert.AreEqual(before, Count("SELECT COUNT(*) FROM clinical_decisions"))
        e.Close()
    End Sub

    ' --- ClinicalDecisionsAssign ---

    <Test>
    Public Sub AssignTicksGroupsAndSavesWithAudit()
        AddRule(9131, "CD Assign Rule", "Decision")
        ' Seeds one assignment, to security_id 2, which loads as the ticked Doctors row.
        Scalar("INSERT INTO clinical_decisions_assign (decision_id, security_id, create_employee_id) VALUES (9131, 2, 1)")
        Dim list As ClinicalDecisions = OpenFromMenu(Of ClinicalDecisions)(TestHost.Main.miClinicalDecisions)
        SelectId(list.lvDecisionList, 9131)
        list.pbAssign.PerformClick()
        list.Close()
        Dim a As ClinicalDecisionsAssign = Newest(Of ClinicalDecisionsAssign)()
        Assert.AreEqual("CD Assign Rule", a.txtName.Text)
        ' Column 2 lists the security groups alphabetically; column 1 holds the tick.
        CollectionAssert.AreEqual({"Administrators", "Billing", "Doctors", "Front Desk", "Therapists"}, Column(a.fgSecurityAssign, 2))
        Dim doctors As Integer = RowOf(a.fgSecurityAssign, 2, "Doctors")
        Dim billing As Integer = RowOf(a.fgSecurityAssign, 2, "Billing")
        Assert.AreEqual(True, a.fgSecurityAssign(doctors, 1))
        ' AreNotEqual(True) is used because an unticked cell may hold False or nothing.
        Assert.AreNotEqual(True, a.fgSecurityAssign(billing, 1))
        a.fgSecurityAssign(doctors, 1) = False
        a.fgSecurityAssign(billing, 1) = True
        Assert.IsEmpty(SaveForm(a))
        ' After the swap only Billing's security_id, 5, remains assigned.
        Assert.AreEqual("5", CStr(Scalar("SELECT group_concat(security_id) FROM clinical_decisions_assign WHERE decision_id = 9131")))
        ' The audit's old value names the groups removed and the new value the groups added.
        Assert.AreEqual("Doctors|Billing", Scalar("SELECT old_value || '|' || new_value FROM audit_log WHERE description = 'Assign Clinical Decisions' ORDER BY audit_id DESC LIMIT 1"))
        a.fgSecurityAssign(doctors, 1) = True
        Assert.IsEmpty(SaveForm(a))
        ' Re-ticking Doctors on the same open form: the old value is Billing, and the new value
        ' lists both groups on separate lines, Billing first.
        Assert.AreEqual("Billing|Billing" & vbCrLf & "Doctors", Scalar("SELECT old_value || '|' || new_value FROM audit_log WHERE description = 'Assign Clinical Decisions' ORDER BY audit_id DESC LIMIT 1"))
        a.Close()
    End Sub

End Class
