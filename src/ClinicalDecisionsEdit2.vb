' A form that adds or edits one clinical decision rule and its list of trigger rows, built on the
' standard save form's overridable hooks. Triggers live in the fgWhere grid: LoadDecisionWhere
' fills it from clinical_decisions_where, the Configure button hands it to the report designer and
' rebuilds it, and UpdateDecisionWhere writes it back by deleting and reinserting every row. Three
' checkboxes act as one choice and keep a code in txtMedlineType, which SaveBegin copies into the
' bound record. A newline-joined text snapshot of the triggers, taken at load and again after
' writing, decides whether a trigger audit is recorded.
Imports melralin.solutions.globals.swglobals
Imports Melralin.Solutions.swWindowControls
Imports melralin.solutions.swdbhelper.dbHelper

Public Class ClinicalDecisionsEdit2
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave
    Private Structure StructAudits
        Dim OriginalValue As String
        Dim CurrentValue As String
        Dim Column As String
    End Structure
    Private PlanAudit As New ArrayList

    ''' <summary>
    ''' Raised with no arguments at the end of SaveComplete, so subscribers must re-read whatever
    ''' list they show.
    ''' </summary>
    Public Event UpdateDecisionList()

    ''' <summary>
    ''' Used only by the trigger query in LoadDecisionWhere; the save path reads txtDecisionId
    ''' instead, which GetNewKey overwrites for a new record while this field stays 0.
    ''' </summary>
    Private _DecisionId As Integer
    ''' <summary>
    ''' Both hold one line per trigger row, "and_or,column,operator,criteria", joined with vbCrLf;
    ''' PerformAudits compares them as whole strings.
    ''' </summary>
    Private AuditBefore As String = ""
    Private AuditAfter As String = ""

    ''' <summary>
    ''' A DecisionId of 0 only selects the add-mode title here; cmbStatus is filled before
    ''' LoadComplete can set its text.
    ''' </summary>
    Sub New(ByVal DecisionId As Integer)
        'add in the pretty stuff
        InitializeComponent()
        _DecisionId = DecisionId
        cmbStatus.LoadComboBox()

        If DecisionId = 0 Then
            Me.Text = "Add New Clinical Decisions"
        Else
            Me.Text = "Edit Existing Decisions"
        End If

        txtDecisionId.Text = DecisionId
    End Sub

    ''' <summary>
    ''' Codes map "0" to diagnosis, "1" to medications and "2" to laboratory; any other text,
    ''' including empty, leaves every box unchecked. Checking a box runs its CheckedChanged handler,
    ''' which writes the same code back and clears the other two.
    ''' </summary>
    Private Sub LoadMedlineType()
        'used to determine which of the medline type check boxes should be set
        If txtMedlineType.Text = "0" Then
            cbDiagnosis.Checked = True
        ElseIf txtMedlineType.Text = "1" Then
            cbMedications.Checked = True
        ElseIf txtMedlineType.Text = "2" Then
            cbLaboratory.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' The grid is filled before the status default and checkbox state are set; for a new record
    ''' the status starts as "Active".
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        LoadDecisionWhere()


        If bnew = True Then
            'setting validation defaults
            cmbStatus.Text = "Active"
        End If
        LoadMedlineType()
        Return True
    End Function


    Public Overrides Function SaveComplete() As Boolean
        'load the custom where
        UpdateDecisionWhere()
        'alert the user that this need to be added to the parent form
        RaiseEvent UpdateDecisionList()
    End Function
    ''' <summary>
    ''' The key comes from GetKey and is mirrored into txtDecisionId because UpdateDecisionWhere
    ''' builds its SQL from that textbox text; rule_type is fixed to "Decision".
    ''' </summary>
    Public Overrides Function GetNewKey() As Boolean
        Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id") = melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "decision_id")
        txtDecisionId.Text = Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString
        Me.BindingContext(myDataset, Me.ZTableName).Current("rule_type") = "Decision"
        Return True
    End Function

    ''' <summary>
    ''' Returns True in every case, so the outcome is carried only by the messages added. Comparing
    ''' a String to Nothing in VB is also true for "", so empty fields are caught. Row 0 of fgWhere
    ''' is the header, so fewer than 2 rows means no triggers.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean
        'perform custom validation
        If txtName.Text = Nothing Then
            Me.AddErrorMessage("Please enter a name for the rule before proceeding.")
        End If
        If txtMedlineCode.Text = Nothing Then
            Me.AddErrorMessage("Please enter a Medline code before proceeding.")
        End If
        If txtDescription.Text = Nothing Then
            Me.AddErrorMessage("Please enter the description text for the rule before proceeding.")
        End If
        If txtBibliography.Text = Nothing Then
            Me.AddErrorMessage("Please enter the bibliography text for the rule before proceeding.")
        End If
        If fgWhere.Rows.Count < 2 Then
            Me.AddErrorMessage("You must enter trigger(s) for this clinical decision rule.")
        End If
        If txtMedlineType.Text = Nothing Then
            Me.AddErrorMessage("Please check the Medline type.")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the code chosen through the checkboxes into medline_type of the current bound row.
    ''' </summary>
    Public Overrides Function SaveBegin() As Boolean
        '********************************************************
        '   Custom Audit, if needed, goes in this event
        '********************************************************

        Me.BindingContext(myDataset, Me.ZTableName).Current("medline_type") = txtMedlineType.Text


        Return True
    End Function

    ''' <summary>
    ''' Grid columns are 1 and_or, 2 column_name, 3 operator, 4 criteria, 5 type, 6 table_name; rows
    ''' start at 1 to pass the header, and rows with an empty column_name are left out of the list.
    ''' </summary>
    Private Sub pbConfigure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConfigure.Click
        'shows the report designer class
        'Adding decision rules
        Dim arlWhereData As New ArrayList
        Dim dr As C1.Win.C1FlexGrid.Row
        Dim x As Integer = 1
        Dim where_data As New structWhereData
        Dim Current As String = ""
        Dim oreportdesigner As SchedulerShared.ReportDesigner
        Dim arlUsed As ArrayList
        arlUsed = New ArrayList

        'Add data from flex grid to the structured array (arlWhereData)
        Do While x < fgWhere.Rows.Count
            If fgWhere.Item(x, 2) <> "" Then
                With where_data
                    .and_or = fgWhere.Item(x, 1)
                    .column_name = fgWhere.Item(x, 2)
                    .operator_action = fgWhere.Item(x, 3)
                    .criteria = fgWhere.Item(x, 4)
                    .type = fgWhere.Item(x, 5)
                    .table_name = fgWhere.Item(x, 6)
                    arlWhereData.Add(where_data)
                End With
            End If
            x += 1
        Loop

        'Open the report designer passing the where structured array
        oreportdesigner = New SchedulerShared.ReportDesigner(False, True, arlWhereData, arlUsed)
        oreportdesigner.ShowDialog()
        oreportdesigner.Dispose()

        'The query is returned
        If arlUsed.Count = 0 Then
            'action canceled - do nothing until changes are actually applied
        Else
            'decision_sql
            txtDecisionSql.Text = arlUsed(0)
            ' The query text goes into decision_sql of the bound row as well as the textbox.
            Me.BindingContext(myDataset, Me.ZTableName).Current("decision_sql") = txtDecisionSql.Text
            'clear the where grid and reload with latest information
            x = 0
            ' When arlWhereData is empty, only the header row is left in the grid.
            fgWhere.Rows.RemoveRange(1, fgWhere.Rows.Count - 1)
            ' The grid is rebuilt from arlWhereData, so whatever that list holds after the dialog
            ' replaces the earlier rows; e.g. a grid of 4 rows loses rows 1–3 and gains one row
            ' per list item.
            If arlWhereData.Count > 0 Then
                Do While x < arlWhereData.Count
                    where_data = arlWhereData(x)
                    dr = fgWhere.Rows.Add
                    dr.Item(1) = where_data.and_or
                    dr.Item(2) = where_data.column_name
                    dr.Item(3) = where_data.operator_action
                    dr.Item(4) = where_data.criteria
                    dr.Item(5) = where_data.type
                    dr.Item(6) = where_data.table_name
                    x += 1
                Loop
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows come back ordered by custom_where_id, the key UpdateDecisionWhere assigns as it walks
    ''' the grid. Rows are added after any already in the grid.
    ''' </summary>
    Private Sub LoadDecisionWhere()
        Dim sql As String
        Dim rdr As SqlClient.SqlDataReader
        Dim x As Integer
        Dim dr As C1.Win.C1FlexGrid.Row

        'Fill triggers grid
        sql = "select custom_where_id, and_or, column_name, table_name, criteria, operator, type " & _
                " from clinical_decisions_where " & _
                " where decision_id = " & _DecisionId.ToString & _
                " order by custom_where_id"

        rdr = ExecuteReader(gDBConnection1, CommandType.Text, sql)
        While rdr.Read
            dr = fgWhere.Rows.Add
            dr.Item(1) = sNullToEmpty(rdr("and_or")).ToString
            dr.Item(2) = sNullToEmpty(rdr("column_name"))
            dr.Item(3) = sNullToEmpty(rdr("operator"))
            dr.Item(4) = sNullToEmpty(rdr("criteria"))
            dr.Item(5) = sNullToEmpty(rdr("type"))
            dr.Item(6) = sNullToEmpty(rdr("table_name"))

        End While
        rdr.Close()
        'load the audit trigger
        While x < fgWhere.Rows.Count
            If x > 0 Then
                If Not AuditBefore = "" Then
                    AuditBefore &= vbCrLf
                End If
                AuditBefore &= fgWhere.Item(x, 1).ToString & "," & fgWhere.Item(x, 2).ToString & "," & fgWhere.Item(x, 3).ToString & "," & fgWhere.Item(x, 4).ToString
            End If
            x += 1
        End While
    End Sub

    ''' <summary>
    ''' Replaces all triggers for txtDecisionId: one delete, then one insert per non-header row,
    ''' each with a fresh key from GetKey. Unlike the Configure button, rows with an empty
    ''' column_name are inserted too.
    ''' </summary>
    Private Sub UpdateDecisionWhere()
        'traverse throught he grid and insert all custom where's
        Dim sql As String
        Dim Pattern As String = ""
        Dim criteria As String = ""
        Dim intWhere As Integer
        Dim dr As C1.Win.C1FlexGrid.Row
        Dim x As Integer

        Try
            'delete all existing custom where for this form
            sql = "delete from clinical_decisions_where where decision_id = " & txtDecisionId.Text
            ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

            For Each dr In fgWhere.Rows
                ' x counts rows during For Each so that only row 0, the header, is passed over.
                If x > 0 Then '   ignore the first row which is not really a source
                    intWhere = GetKey("clinical_decisions_where", "custom_where_id")
                    ' A Nothing and_or or criteria is written as an empty string; the other
                    ' columns go through ToString, and every value has single quotes doubled.
                    If dr.Item(1) Is Nothing Then
                        Pattern = ""
                    Else
                        Pattern = dr.Item(1)
                    End If
                    If dr.Item(4) Is Nothing Then
                        criteria = ""
                    Else
                        criteria = dr.Item(4)
                    End If
                    sql = "insert into clinical_decisions_where " & _
                            "(decision_id, custom_where_id, and_or, column_name, table_name, criteria, operator, type) values (" & _
                            txtDecisionId.Text & "," & _
                            intWhere.ToString & ",'" & _
                            Pattern.Replace("'", "''") & "','" & _
                            dr.Item(2).ToString.Replace("'", "''") & "','" & _
                            dr.Item(6).ToString.Replace("'", "''") & "','" & _
                            criteria.Replace("'", "''") & "','" & _
                            dr.Item(3).ToString.Replace("'", "''") & "','" & _
                            dr.Item(5).ToString.Replace("'", "''") & "' )"

                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                End If
                x += 1
            Next

            x = 0
            AuditAfter = ""
            Do While x < fgWhere.Rows.Count
                If x > 0 Then
                    If Not AuditAfter = "" Then
                        AuditAfter &= vbCrLf
                    End If
                    ' A Nothing and_or is set to "" in the grid itself so the ToString call below
                    ' has a value to work on.
                    If fgWhere.Item(x, 1) = Nothing Then fgWhere.Item(x, 1) = ""
                    AuditAfter &= fgWhere.Item(x, 1).ToString & "," & fgWhere.Item(x, 2).ToString & "," & fgWhere.Item(x, 3).ToString & "," & fgWhere.Item(x, 4).ToString
                End If
                x += 1
            Loop


            ' After auditing, the saved snapshot becomes the new baseline, so a later save in the
            ' same session is compared with what was just written.
            PerformAudits()
            AuditBefore = AuditAfter
        Catch ex As Exception
            GlobalErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' A trigger audit is written only when the snapshot text changed; a status entry is written on
    ''' every call, with the current status as both before and after value, type "M".
    ''' </summary>
    Private Sub PerformAudits()
        If Not AuditBefore = AuditAfter Then AuditInsert(ZScreenId, gnCurrentPatientId, gnCurrentCaseId, gnCurrentVisitId, AuditBefore, AuditAfter, "", txtName.Text & " - trigger", "M")
        AuditInsert(ZScreenId, gnCurrentPatientId, gnCurrentCaseId, gnCurrentVisitId, cmbStatus.Text, cmbStatus.Text, "", txtName.Text & " - status", "M")
    End Sub

    Private Sub ClinicalDecisionsEdit2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Checking one box unchecks the other two, whose handlers then take the Else branch.
    ''' Unchecking a box leaves txtMedlineType as it was, so with all boxes clear the last code
    ''' remains.
    ''' </summary>
    Private Sub cbDiagnosis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDiagnosis.CheckedChanged
        If cbDiagnosis.Checked = True Then
            'uncheck other options
            cbMedications.Checked = False
            cbLaboratory.Checked = False
            'populate medlinetype field
            txtMedlineType.Text = "0"
        Else
            'do nothing, let the other function take care of it
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the diagnosis box, with code "1".
    ''' </summary>
    Private Sub cbMedications_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMedications.CheckedChanged
        If cbMedications.Checked = True Then
            'uncheck other options
            cbDiagnosis.Checked = False
            cbLaboratory.Checked = False
            'populate medlinetype field
            txtMedlineType.Text = "1"
        Else
            'do nothing, let the other function take care of it
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the diagnosis box, with code "2".
    ''' </summary>
    Private Sub cbLaboratory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLaboratory.CheckedChanged
        If cbLaboratory.Checked = True Then
            'uncheck other options
            cbMedications.Checked = False
            cbDiagnosis.Checked = False
            'populate medlinetype field
            txtMedlineType.Text = "2"
        Else
            'do nothing, let the other function take care of it
        End If
    End Sub

End Class
