' Edits a plan as a list of treatments: the form shows the active treatment catalogue in a list
' view and lets the user build a schedule from count, frequency, minutes, duration, diagnosis and
' purpose. Each schedule is appended as a row of the selected-treatments grid, and saving replaces
' every plan_treatments row of the plan with the grid's rows. Each grid row keeps its raw values
' in columns 1 to 8 and an RTF summary in column 0. FormatSelectedTreatment builds that summary
' and the owner-draw handler paints it through the shared RTF cell. LoadComplete fills the
' catalogue, grid and diagnosis combo, GetNewKey assigns keys for a new plan, and SaveComplete
' rewrites the treatments, while adds and removals are recorded in PlanAudit as plain-text
' entries.
Option Explicit On 

Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Partial Public Class PlanEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Dim bClickFromAvailableTreatments As Boolean
    Private bIsInitializing As Boolean = True
    ''' <summary>
    ''' Diagnostic ids in the same order as the cmbDiagnosis items, so cmbDiagnosis.SelectedIndex
    ''' indexes straight into this list; LoadDiagnosis appends to both together.
    ''' </summary>
    Private DiagnosticId As New ArrayList
    ''' <summary>
    ''' One RTF cell shared by the owner-draw handler, which renders grid cells through it, and by
    ''' the add and remove handlers, which load a row's RTF into it and read back Text as plain text
    ''' for the audit entries.
    ''' </summary>
    Private _rtf As New Melralin.Solutions.swWindowControls.RTFCell
    ''' <summary>
    ''' StructAudits entries appended by pbAdd_Click and pbRemove_Click and walked by PerformAudits
    ''' after the treatments are saved.
    ''' </summary>
    Private PlanAudit As New ArrayList

    Public Sub New(ByVal pnPlanId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A plan id of -1 marks a new plan; the -1 stays in txtPlanId until GetNewKey replaces it,
        ' so LoadComplete's grid query looks for plan_id -1.
        If pnPlanId = -1 Then
            Me.Text = "Add New Plan Type"
            cmbStatus.Text = "Active"
        Else
            Me.Text = "Edit Existing Plan Type "
        End If

        cmbStatus.LoadComboBox()
        txtPlanId.Text = pnPlanId.ToString
        cmbFreqOther.LoadComboBox()
        ShowDetails = globals.swglobals.AdditionalDetailsType.Default
        ColorCheckedControls = True


        'Add any initialization after the InitializeComponent() call


    End Sub

#Region "Native Events"
    Public Event Populate()
#End Region

#Region "Overrides"

    ''' <summary>
    ''' Resets the add-treatment controls, fills the catalogue, loads the stored treatments into the
    ''' grid, then the diagnosis choices, and finally colours tabs holding values for an existing
    ''' plan.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        cmbFreqOther.SelectedIndex = -1
        ' Checking rbAll reloads the catalogue through its CheckedChanged handler only if it was
        ' not already checked, so the explicit call below makes sure the list is filled either
        ' way; when the event does fire the list is built twice.
        rbAll.Checked = True

        PopulateAvailableTreatments()

        ' Owner drawing lets column 0's RTF text be rendered by fgSelectedTreatments_OwnerDrawCell
        ' instead of being shown as raw markup.
        fgSelectedTreatments.Styles.Normal.Border.Style = BorderStyleEnum.None
        fgSelectedTreatments.DrawMode = DrawModeEnum.OwnerDraw
        fgSelectedTreatments.AutoResize = True

        Dim frw As Row
        Dim frdr As SqlDataReader

        Dim sts As String = "select a.treatment_id, description, a.freq_count, a.freq_time, a.freq_duration, a.freq, a.freq_duration_span, a.purpose from plan_treatments a, treatments b where a.plan_id = " & txtPlanId.Text & " and a.treatment_id = b.treatment_id "

        ' With sort order "Key" rows come back in stored plan_order; otherwise "order by 2" sorts
        ' by the second selected column, the treatment description.
        If melralin.solutions.globals.swglobals.gPlanSortOrder = "Key" Then
            sts += " order by plan_order"
        Else
            sts += " order by 2 "
        End If

        frdr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, sts)

        ' Each stored row is copied into grid columns 1 to 8 in the same layout pbAdd_Click
        ' writes, so loaded and newly added rows save the same way.
        Do While frdr.Read

            frw = fgSelectedTreatments.Rows.Add()

            ' Loaded rows get a fixed height of 80, whereas pbAdd_Click sizes rows by the number
            ' of paragraph breaks.
            frw.Height = 80
            fgSelectedTreatments.Item(frw.Index, 1) = CStr(frdr("treatment_id"))
            fgSelectedTreatments.Item(frw.Index, 2) = globals.swglobals.sNullToEmpty(frdr("freq_count"))
            fgSelectedTreatments.Item(frw.Index, 3) = globals.swglobals.sNullToEmpty(frdr("freq"))
            fgSelectedTreatments.Item(frw.Index, 4) = globals.swglobals.sNullToEmpty(frdr("freq_time"))
            fgSelectedTreatments.Item(frw.Index, 5) = globals.swglobals.sNullToEmpty(frdr("freq_duration"))
            fgSelectedTreatments.Item(frw.Index, 6) = globals.swglobals.sNullToEmpty(frdr("freq_duration_span"))
            ' The stored diagnosis link goes into column 7, so a save writes it back.
            Dim diagdr As SqlDataReader = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection2, CommandType.Text, _
                "select diagnostic_id from plan_treatments where plan_id = @plan_id and treatment_id = @treatment_id", _
                New SqlParameter("@plan_id", CInt(txtPlanId.Text)), New SqlParameter("@treatment_id", frdr("treatment_id")))
            ' The outer reader is still open on gDBConnection1, so this lookup runs on
            ' gDBConnection2, and it is closed before FormatSelectedTreatment opens its own reader
            ' on that same connection; with no matching row the column gets an empty string.
            fgSelectedTreatments.Item(frw.Index, 7) = If(diagdr.Read(), globals.swglobals.sNullToEmpty(diagdr(0)), "")
            diagdr.Close()
            fgSelectedTreatments.Item(frw.Index, 8) = globals.swglobals.sNullToEmpty(frdr("purpose"))
            ' Column 0 is rebuilt from the values just stored in columns 2 to 8 rather than from
            ' saved text, so the summary follows the current formatting rules.
            fgSelectedTreatments.Item(frw.Index, 0) = FormatSelectedTreatment _
                          (globals.swglobals.sNullToEmpty(frdr("description")), CStr(fgSelectedTreatments.Item(frw.Index, 2)), _
                           CStr(fgSelectedTreatments.Item(frw.Index, 3)), CStr(fgSelectedTreatments.Item(frw.Index, 4)), _
                           CStr(fgSelectedTreatments.Item(frw.Index, 5)), CStr(fgSelectedTreatments.Item(frw.Index, 6)), CStr(fgSelectedTreatments.Item(frw.Index, 7)), _
                           CStr(fgSelectedTreatments.Item(frw.Index, 8)))

        Loop

        frdr.Close()

        fgSelectedTreatments.AutoSizeCol(0)

        bIsInitializing = False

        ' The grid rows carry only diagnostic ids, so filling the diagnosis combo after the grid
        ' does not affect them.
        LoadDiagnosis()
        SwTabControl1.bColorTabs = True

        ' Tab values are checked only for an existing record; a new plan instead gets its status
        ' reset to Active.
        If Not bnew Then
            SwTabControl1.CheckPagesForValues()
        End If
        If bnew Then
            cmbStatus.Text = "Active"
        End If

    End Function

    ''' <summary>
    ''' Assigns the new plan_id from GetKey to the bound row and copies it into txtPlanId, which
    ''' UpdateTreatmentInfo uses as the plan_id of every inserted treatment row.
    ''' </summary>
    Public Overrides Function GetNewKey() As Boolean
        Me.BindingContext(myDataset, Me.ZTableName).Current("plan_id") = melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "plan_id")

        txtPlanId.Text = Me.BindingContext(myDataset, Me.ZTableName).Current("plan_id").ToString

        ' sequence_no is one more than the current maximum; on an empty plans table max() yields
        ' NULL and the sequence starts at 1. Example: a maximum of 7 gives 8.
        Dim sts As String = "select max(sequence_no) + 1 from plans "
        Dim fdr As SqlDataReader = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, sts)

        fdr.Read()

        If fdr.IsDBNull(0) Then
            Me.BindingContext(myDataset, Me.ZTableName).Current("sequence_no") = 1
        Else
            Me.BindingContext(myDataset, Me.ZTableName).Current("sequence_no") = CInt(fdr(0))
        End If

        fdr.Close()
        Return True
    End Function

    ''' <summary>
    ''' Problems are reported through AddErrorMessage; the function returns True on every path.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean

        If txtDescription.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the Description field.")
        End If

        Return True

    End Function

    ''' <summary>
    ''' Rewrites the treatment rows from the grid, then raises Populate for any handler attached to
    ''' the form.
    ''' </summary>
    Public Overrides Function SaveComplete() As Boolean
        UpdateTreatmentInfo()
        RaiseEvent Populate()
        Return True
    End Function


#End Region

#Region "Populate Available Treatments"
    ''' <summary>
    ''' Rebuilds the catalogue from active treatments, narrowed to category 1, 2 or 3 when
    ''' rbAdjustments, rbAdjunctive or rbRehab is checked and unfiltered for rbAll, ordered by
    ''' sequence_no.
    ''' </summary>
    Private Sub PopulateAvailableTreatments()

        lvAvailableTreatments.Items.Clear()

        Dim fdr As SqlDataReader
        Dim itm As ListViewItem

        Dim sts As String = "select a.treatment_id, a.description, b.description catdesc, a.freq_count, " & _
                            "a.freq_time, a.freq_duration, a.sequence_no, a.purpose, a.auto_purpose from treatments a, treatment_categories b where a.treatment_cat_id = b.treatment_cat_id and a.status = 'Active' "

        If rbAdjustments.Checked Then
            sts += " and b.treatment_cat_id = 1 "
        ElseIf rbAdjunctive.Checked Then
            sts += " and b.treatment_cat_id = 2 "
        ElseIf rbRehab.Checked Then
            sts += " and b.treatment_cat_id = 3 "
        End If

        sts += " order by sequence_no"

        fdr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, sts)

        Do While fdr.Read
            ' Sub-item order matters: index 0 is the treatment id, 4 the description, 6 the
            ' purpose and 7 the auto-purpose flag, which the selection, add and insert-purpose
            ' handlers read by position.
            itm = New ListViewItem(CStr(fdr("treatment_id")))
            itm.SubItems.Add(globals.swglobals.sNullToEmpty(fdr("freq_count")))
            itm.SubItems.Add(globals.swglobals.sNullToEmpty(fdr("freq_time")))
            itm.SubItems.Add(globals.swglobals.sNullToEmpty(fdr("freq_duration")))
            itm.SubItems.Add(fdr("description"))
            itm.SubItems.Add(globals.swglobals.sNullToEmpty(fdr("catdesc")))
            itm.SubItems.Add(globals.swglobals.sNullToEmpty(fdr("purpose")))
            itm.SubItems.Add(globals.swglobals.sNullToEmpty(fdr("auto_purpose")))
            lvAvailableTreatments.AddRow(itm)
        Loop

        fdr.Close()

    End Sub

    Private Sub lvAvailableTreatments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAvailableTreatments.SelectedIndexChanged
        ' When clicking from the available treatments grid, we don't want the datagridcombos selection changed event to
        ' fire.  We set a local variable when this listview is clicked to be used in the datagridcombos
        ' selectidxchanged event
        bClickFromAvailableTreatments = True
        ' if the purpose is auto populated, then it should be in the purpose field
        If lvAvailableTreatments.SelectedItems.Count > 0 Then
            ' Only the first selected item is used. A flag of exactly "Y" in sub-item 7 copies the
            ' catalogue purpose into txtPurpose; any other value leaves the typed purpose alone.
            Dim Idx As Integer = lvAvailableTreatments.SelectedIndices(0)

            If lvAvailableTreatments.Items.Item(Idx).SubItems.Item(7).Text = "Y" Then
                txtPurpose.Text = lvAvailableTreatments.Items.Item(Idx).SubItems.Item(6).Text
            End If
        End If

    End Sub

#End Region

#Region "Add/Remove Treatments"

    Private Sub pbRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRemove.Click

        ' A negative Row means no current row, which counts as nothing to remove.
        If fgSelectedTreatments.Row >= 0 Then

            Dim audit As StructAudits

            ' The row's RTF is turned into plain text through _rtf before the row is removed,
            ' while the cell still exists.
            _rtf.Rtf = CStr(fgSelectedTreatments.Item(fgSelectedTreatments.Row, 0))

            audit.OriginalValue = _rtf.Text
            audit.CurrentValue = ""
            audit.Column = "Remove Plan Item"
            PlanAudit.Add(audit)

            ' Removing only drops the grid row; the stored row disappears when UpdateTreatmentInfo
            ' deletes and reinserts the plan's treatments on save.
            fgSelectedTreatments.Rows.Remove(fgSelectedTreatments.Row)

        End If

    End Sub

    ''' <summary>
    ''' Builds the schedule strings from the radio buttons and Other inputs, appends a grid row with
    ''' the RTF summary in column 0 and raw values in columns 1 to 8, resets the inputs and records
    ''' an audit entry.
    ''' </summary>
    Private Sub pbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAdd.Click
        Dim frw As Row
        Dim Count As String = ""
        Dim Freq As String = ""
        Dim Time As String = ""
        Dim Duration As String = ""
        Dim DurationSpan As String = ""
        Dim strDiagnosisId As String
        ' When the user clicks the Add Treatment button, we check to see if there are any values
        ' entered in the 'Other' textbox in each area.  If so, we format it to fit the other
        ' selected treatments
        If lvAvailableTreatments.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select at treatment before clicking Add Treatment")
            Exit Sub
        End If
        Dim SelectedTreatmentIndex As Integer = lvAvailableTreatments.SelectedIndices(0)
        Dim strDescription As String = lvAvailableTreatments.Items.Item(SelectedTreatmentIndex).SubItems.Item(4).Text
        ' Sub-item 0 is the treatment id; it is what lands in grid column 1 and becomes the
        ' inserted treatment_id.
        Dim strAutoPurpose As String = lvAvailableTreatments.Items.Item(SelectedTreatmentIndex).SubItems.Item(0).Text
        ' get the count
        If txtCountOther.Text <> "" Then
            ' An Other value is appended to the checked preset as a range, e.g. rbCount2 with "3"
            ' gives "2-3"; with no preset checked the Other text is used alone, and with neither
            ' the count stays empty.
            If rbCount1.Checked Then
                Count = "1-" & txtCountOther.Text
            ElseIf rbCount2.Checked Then
                Count = "2-" & txtCountOther.Text
            ElseIf rbCount3.Checked Then
                Count = "3-" & txtCountOther.Text
            ElseIf rbCount4.Checked Then
                Count = "4-" & txtCountOther.Text
            ElseIf rbCount5.Checked Then
                Count = "5-" & txtCountOther.Text
            Else
                Count = txtCountOther.Text
            End If
        Else
            If rbCount1.Checked Then
                Count = "1"
            ElseIf rbCount2.Checked Then
                Count = "2"
            ElseIf rbCount3.Checked Then
                Count = "3"
            ElseIf rbCount4.Checked Then
                Count = "4"
            ElseIf rbCount5.Checked Then
                Count = "5"
            End If
        End If
        ' get freqency
        If cmbFreqOther.Text <> "" Then
            ' Every gets a "~" marker so FormatSelectedTreatment can recognise it; the unit from
            ' the radio buttons is appended below.
            Freq = cmbFreqOther.Text
            If cmbFreqOther.Text = "Every" Then
                Freq = Freq & "~"
            End If
        End If

        ' Radio units apply only when the combo is empty or Every: Every plus rbFreqDay gives
        ' "Every~day", rbFreqWeek alone gives "week", and other combo text such as "as needed"
        ' ignores the radios.
        If Freq = "" Or cmbFreqOther.Text = "Every" Then
            If rbFreqHour.Checked Then
                Freq = Freq & "hour"
            ElseIf rbFreqDay.Checked Then
                Freq = Freq & "day"
            ElseIf rbFreqWeek.Checked Then
                Freq = Freq & "week"
            ElseIf rbFreqMonth.Checked Then
                Freq = Freq & "month"
            End If
        End If
        ' time 
        If txtTimeOther.Text <> "" Then
            ' Same pattern as the count: rbTime30 with Other "40" gives "30-40", and Other alone
            ' is used as typed.
            If rbTime15.Checked Then
                Time = "15-" & txtTimeOther.Text
            ElseIf rbTime20.Checked Then
                Time = "20-" & txtTimeOther.Text
            ElseIf rbTime30.Checked Then
                Time = "30-" & txtTimeOther.Text
            ElseIf rbTime45.Checked Then
                Time = "45-" & txtTimeOther.Text
            ElseIf rbTime60.Checked Then
                Time = "60-" & txtTimeOther.Text
            Else
                Time = txtTimeOther.Text
            End If
        Else
            If rbTime15.Checked Then
                Time = "15"
            ElseIf rbTime20.Checked Then
                Time = "20"
            ElseIf rbTime30.Checked Then
                Time = "30"
            ElseIf rbTime45.Checked Then
                Time = "45"
            ElseIf rbTime60.Checked Then
                Time = "60"
            End If
        End If
        ' Duration
        If txtDurationOther.Text <> "" Then
            ' Duration follows the count pattern; the span unit is chosen separately, and the
            ' summary shows a duration only when both are non-empty.
            If rbDuration1.Checked Then
                Duration = "1-" & txtDurationOther.Text
            ElseIf rbDuration2.Checked Then
                Duration = "2-" & txtDurationOther.Text
            ElseIf rbDuration3.Checked Then
                Duration = "3-" & txtDurationOther.Text
            ElseIf rbDuration4.Checked Then
                Duration = "4-" & txtDurationOther.Text
            ElseIf rbduration5.Checked Then
                Duration = "5-" & txtDurationOther.Text
            Else
                Duration = txtDurationOther.Text
            End If
        Else
            If rbDuration1.Checked Then
                Duration = "1"
            ElseIf rbDuration2.Checked Then
                Duration = "2"
            ElseIf rbDuration3.Checked Then
                Duration = "3"
            ElseIf rbDuration4.Checked Then
                Duration = "4"
            ElseIf rbduration5.Checked Then
                Duration = "5"
            End If
        End If
        If rbDurationDay.Checked Then
            DurationSpan = "day"
        ElseIf rbDurationWeek.Checked Then
            DurationSpan = "week"
        ElseIf rbDurationMonth.Checked Then
            DurationSpan = "month"
        End If
        ' The combo index maps to DiagnosticId by position; with nothing selected strDiagnosisId
        ' stays Nothing, which compares equal to an empty string, so no diagnosis line is
        ' formatted.
        If cmbDiagnosis.SelectedIndex <> -1 Then
            strDiagnosisId = DiagnosticId.Item(cmbDiagnosis.SelectedIndex).ToString
        End If

        Dim SelectedTreatment As String = FormatSelectedTreatment(strDescription, Count, _
                                                         Freq, Time, Duration, DurationSpan, strDiagnosisId, txtPurpose.Text)
        frw = fgSelectedTreatments.Rows.Add()
        ' Height follows the count returned for "par " in the summary: below 2 gives 40, otherwise
        ' 20 per line plus one, so 3 gives 80.
        Dim iLines As Integer = melralin.solutions.globals.swglobals.CountDistinctIndexesOf("par ", SelectedTreatment)
        If iLines < 2 Then
            frw.Height = 40
        Else
            frw.Height = 20 * (iLines + 1)
        End If
        fgSelectedTreatments.Item(frw.Index, 0) = SelectedTreatment
        fgSelectedTreatments.Item(frw.Index, 1) = strAutoPurpose
        fgSelectedTreatments.Item(frw.Index, 2) = Count
        fgSelectedTreatments.Item(frw.Index, 3) = Freq
        fgSelectedTreatments.Item(frw.Index, 4) = Time
        fgSelectedTreatments.Item(frw.Index, 5) = Duration
        fgSelectedTreatments.Item(frw.Index, 6) = DurationSpan
        fgSelectedTreatments.Item(frw.Index, 7) = strDiagnosisId
        fgSelectedTreatments.Item(frw.Index, 8) = txtPurpose.Text
        ' clear all options in 'Add Treatment' area
        rbCount1.Checked = False
        ' Every input is reset so the next add starts blank; clearing cmbFreqOther also keeps a
        ' previous Every from prefixing the next frequency.
        rbCount2.Checked = False
        rbCount3.Checked = False
        rbCount4.Checked = False
        rbCount5.Checked = False
        txtCountOther.Text = ""
        rbDuration1.Checked = False
        rbDuration2.Checked = False
        rbDuration3.Checked = False
        rbDuration4.Checked = False
        rbduration5.Checked = False
        rbDurationDay.Checked = False
        rbDurationWeek.Checked = False
        rbDurationMonth.Checked = False
        txtDurationOther.Text = ""
        rbFreqDay.Checked = False
        rbFreqHour.Checked = False
        rbFreqWeek.Checked = False
        rbFreqMonth.Checked = False
        cmbFreqOther.Text = ""
        rbTime15.Checked = False
        rbTime20.Checked = False
        rbTime30.Checked = False
        rbTime45.Checked = False
        rbTime60.Checked = False
        txtTimeOther.Text = ""
        cmbDiagnosis.SelectedIndex = -1
        txtPurpose.Text = ""
        Dim audit As StructAudits
        ' An add audit has an empty original value and the plain text of the new row's summary as
        ' its current value.
        audit.OriginalValue = ""

        _rtf.Rtf = CStr(fgSelectedTreatments.Item(frw.Index, 0))
        audit.CurrentValue = _rtf.Text
        audit.Column = "Add Plan Item"
        PlanAudit.Add(audit)
    End Sub

#End Region

#Region "Save Treatment Info"

    ''' <summary>
    ''' Replaces the plan's treatments: all plan_treatments rows for the plan are deleted and one
    ''' row is inserted per grid row, each writing the grid's columns 1 to 8 with row_version 1.
    ''' </summary>
    Private Sub UpdateTreatmentInfo()

        Dim fgRow As Row
        Dim ctr As Integer = 1
        Dim strDiagnosticId As String
        Try

            Dim sts As String = "delete from plan_treatments where plan_id = " & txtPlanId.Text

            melralin.solutions.swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, sts)

            ' Columns 2 to 6 are written as quoted strings, so empty values are stored as ''
            ' rather than null; column 1 and the diagnostic id go in unquoted as numbers.
            For Each fgRow In fgSelectedTreatments.Rows
                ' An empty column 7 compares equal to Nothing. Rows without a diagnosis are therefore
                ' written with diagnostic_id null.
                If fgSelectedTreatments.Item(fgRow.Index, 7) <> Nothing Then
                    strDiagnosticId = CType(fgSelectedTreatments.Item(fgRow.Index, 7), String)
                Else
                    ' The text null is spliced into the insert unquoted.
                    strDiagnosticId = "null"
                End If
                Dim strPurpose As String
                ' The purpose is quoted after FixQuotesForSql, or written as null when column 8 is
                ' empty.
                If fgSelectedTreatments.Item(fgRow.Index, 8) <> Nothing Then
                    strPurpose = "'" & globals.swglobals.FixQuotesForSql(fgSelectedTreatments.Item(fgRow.Index, 8)) & "'"
                Else
                    strPurpose = "null"
                End If
                sts = "insert into plan_treatments (plan_id, treatment_id, freq_count, freq, freq_time, freq_duration, " + _
                      "freq_duration_span, diagnostic_id, purpose, row_version) values (" + txtPlanId.Text + "," + fgSelectedTreatments.Item(fgRow.Index, 1) + _
                      ",'" + globals.swglobals.FixQuotesForSql(CStr(fgSelectedTreatments.Item(fgRow.Index, 2))) + "','" + globals.swglobals.FixQuotesForSql(CStr(fgSelectedTreatments.Item(fgRow.Index, 3))) + "','" + globals.swglobals.FixQuotesForSql(CStr(fgSelectedTreatments.Item(fgRow.Index, 4))) + "','" + _
                      globals.swglobals.FixQuotesForSql(CStr(fgSelectedTreatments.Item(fgRow.Index, 5))) + "','" + globals.swglobals.FixQuotesForSql(CStr(fgSelectedTreatments.Item(fgRow.Index, 6))) + "'," + strDiagnosticId + "," + strPurpose + ",1)"
                melralin.solutions.swdbhelper.dbHelper.ExecuteNonQuery(globals.swglobals.gDBConnection1, CommandType.Text, sts)
                ctr = ctr + 1

            Next
            ' Audits run only after every insert succeeded; an exception skips them and goes to
            ' GlobalErrorHandler, leaving the delete and any inserts already executed in place.
            PerformAudits()

        Catch ex As Exception
            globals.swglobals.GlobalErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Form Handling"

    ''' <summary>
    ''' False locks the catalogue, the grid and both buttons; True unlocks them.
    ''' </summary>
    Private Sub EnableDisableForm(ByVal EnableDisable As Boolean)
        lvAvailableTreatments.Enabled = EnableDisable
        fgSelectedTreatments.Enabled = EnableDisable
        pbAdd.Enabled = EnableDisable
        pbRemove.Enabled = EnableDisable
    End Sub

    Private Sub rbProceed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        EnableDisableForm(False)
    End Sub

    Private Sub rbChangePlan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        EnableDisableForm(True)
    End Sub

    ''' <summary>
    ''' Only cells whose display text starts with "{\rtf" are custom drawn: background first, then
    ''' the RTF rendered into the cell bounds with the cell's font and colours, then the border;
    ''' Handled stops the grid from also drawing the raw markup, and other cells draw normally.
    ''' </summary>
    Private Sub fgSelectedTreatments_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fgSelectedTreatments.OwnerDrawCell

        Dim data As String = fgSelectedTreatments.GetDataDisplay(e.Row, e.Col)

        If data.StartsWith("{\rtf") Then
            e.DrawCell(DrawCellFlags.Background)
            e.Style.WordWrap = False
            _rtf.Font = e.Style.Font
            _rtf.WordWrap = False
            _rtf.Rtf = data

            _rtf.ForeColor = e.Style.ForeColor
            _rtf.BackColor = e.Style.BackColor
            _rtf.RenderTo(e.Graphics, e.Bounds)
            e.DrawCell(DrawCellFlags.Border)
            e.Handled = True
        End If

    End Sub

#End Region

#Region "Treatment String Formatting"

    ''' <summary>
    ''' Builds a row's RTF summary: the treatment in bold, then count, frequency and minutes on one
    ''' line, with duration, purpose and diagnosis each on their own \par line. Example: "3",
    ''' "week", "20", "4", "week" gives "3x per week for 20 minutes" and then "duration of 4 weeks".
    ''' </summary>
    Private Function FormatSelectedTreatment(ByVal Treatment As String, ByVal Count As String, _
                                             ByVal Freq As String, ByVal Time As String, _
                                             ByVal Duration As String, ByVal DurationSpan As String, _
                                             ByVal DiagnosisId As String, ByVal Purpose As String) As String
        Dim frdr As SqlDataReader
        Dim strFreqOther As String = ""
        Dim sts As String
        Dim strDiagnosis As String = "{\rtf1 "
        ' The strFreqOther variable checks for every other day.  For example, if the user presses the Other button
        If Freq.IndexOf("~") <> -1 Then
            ' Frequency "Every~day" yields strFreqOther "day", which with count 2 gives "once
            ' every 2 days" and suppresses the plain "2x" prefix.
            If Freq.Substring(0, 6) = "Every~" Then
                strFreqOther = Freq.Substring(6, Freq.Length - 6)
            End If
        End If

        strDiagnosis = strDiagnosis & "\b " & Treatment & " \b0 \par "
        If Count <> "" And strFreqOther = "" Then
            strDiagnosis = strDiagnosis & "     " & Count & "x"
        End If
        If Freq <> "" Then
            If strFreqOther <> "" And Count <> "" Then
                strDiagnosis = strDiagnosis & "     once every " & Count & " " & strFreqOther & "s"

            ElseIf Freq = "on a PRN basis" Or Freq = "as needed" Then
                strDiagnosis = strDiagnosis & " " & Freq
            Else
                strDiagnosis = strDiagnosis & " per " & Freq
            End If
        End If
        If Time <> "" Then
            strDiagnosis = strDiagnosis & " for " & Time & " minutes"
        End If
        If Duration <> "" And DurationSpan <> "" Then
            ' Exactly "1" gives the singular unit; anything else, including a range like "2-3",
            ' gets a plural s.
            If Duration = "1" Then
                strDiagnosis = strDiagnosis & " \par     duration of 1 " & DurationSpan
            Else
                strDiagnosis = strDiagnosis & " \par     duration of " & Duration & " " & DurationSpan & "s"
            End If
        End If
        If Purpose <> "" Then
            strDiagnosis = strDiagnosis & " \par     " & Purpose
        End If
        If DiagnosisId <> "" Then
            ' The code lookup runs on gDBConnection2 so it works while LoadComplete's reader is
            ' open on gDBConnection1.
            sts = "select code, description from diagnostic_codes where diagnostic_id = " & DiagnosisId
            frdr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection2, CommandType.Text, sts)
            Do While frdr.Read
                strDiagnosis = strDiagnosis & " \par     for diagnosis " & globals.swglobals.sNullToEmpty(frdr(0)) & " - " & globals.swglobals.sNullToEmpty(frdr(1))
            Loop
            frdr.Close()
        End If
        strDiagnosis = strDiagnosis & " }"
        Return strDiagnosis
    End Function

#End Region

#Region "Diagnosis"
    ''' <summary>
    ''' Fills cmbDiagnosis and DiagnosticId from the current patient's highest visit_id that has
    ''' examination diagnoses; with no such visit the subquery yields NULL, nothing matches and the
    ''' combo stays empty.
    ''' </summary>
    Private Sub LoadDiagnosis()
        Dim fdr As SqlDataReader
        Dim strDiagnosis As String
        strDiagnosis = "select b.code, b.description, a.diagnostic_id from phys_exam_diagnosis a, diagnostic_codes b where a.diagnostic_id = b.diagnostic_id and visit_id = "
        strDiagnosis = strDiagnosis & "(select max(a.visit_id) from visits a, phys_exam_diagnosis b where a.patient_id = " & globals.swglobals.gnCurrentPatientId.ToString & " and a.visit_id = b.visit_id )"
        fdr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, strDiagnosis)
        Do While fdr.Read
            Me.DiagnosticId.Add(fdr(2))
            cmbDiagnosis.Items.Add((globals.swglobals.sNullToEmpty(fdr(0)) & "   " & globals.swglobals.sNullToEmpty(fdr(1))))
        Loop
        fdr.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Copies the catalogue purpose regardless of the auto-purpose flag, unlike the selection
    ''' handler.
    ''' </summary>
    Private Sub pbInsertPurpose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbInsertPurpose.Click

        If lvAvailableTreatments.SelectedIndices.Count > 0 Then
            Dim idx As Integer = CInt(lvAvailableTreatments.SelectedIndices(0))
            txtPurpose.Text = lvAvailableTreatments.Items.Item(idx).SubItems.Item(6).Text
        End If


    End Sub
    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set; reloading
    ''' only for the checked one rebuilds the list once per switch.
    ''' </summary>
    Private Sub rbAdjustments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAdjustments.CheckedChanged

        If rbAdjustments.Checked Then
            PopulateAvailableTreatments()
        End If

    End Sub

    Private Sub rbAdjunctive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAdjunctive.CheckedChanged

        If rbAdjunctive.Checked Then
            PopulateAvailableTreatments()
        End If

    End Sub

    Private Sub rbRehab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRehab.CheckedChanged

        If rbRehab.Checked Then
            PopulateAvailableTreatments()
        End If

    End Sub

    Private Sub rbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAll.CheckedChanged
        If rbAll.Checked Then
            PopulateAvailableTreatments()
        End If

    End Sub

    ''' <summary>
    ''' Plain-text before and after values of a grid row's summary, with Column holding the action
    ''' label such as "Add Plan Item" or "Remove Plan Item".
    ''' </summary>
    Private Structure StructAudits
        Dim OriginalValue As String
        Dim CurrentValue As String
        Dim Column As String
    End Structure
    ''' <summary>
    ''' Walks PlanAudit in insertion order, casting each entry back to StructAudits.
    ''' </summary>
    Private Sub PerformAudits()
        Dim k1 As Integer = 0
        Dim audit As StructAudits
        Do While k1 < PlanAudit.Count
            audit = CType(PlanAudit(k1), StructAudits)
            k1 += 1
        Loop
    End Sub

    ''' <summary>
    ''' Clears all grid rows starting at index 0 and returns to the first tab.
    ''' </summary>
    Public Overrides Function EraseFormData() As Boolean
        fgSelectedTreatments.Rows.RemoveRange(0, fgSelectedTreatments.Rows.Count)
        SwTabControl1.SelectedIndex = 0
        Return True
    End Function
End Class
