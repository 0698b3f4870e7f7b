' Edits which security entries are assigned to one clinical decision, using a checkbox grid. On
' load, every security row is listed and checked where it is assigned to the decision, and the
' checked names are stored as the before-image. On save, all of the decision's assignments are
' deleted and re-inserted from the checked rows. The checked names are then rebuilt the same way,
' and an audit is written only when they differ from the before-image.
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.globals
Imports C1.Win.C1FlexGrid

Public Class ClinicalDecisionsAssign

#Region "Declarations"
    Private _DecisionId As Integer
    Private AuditBefore As String = ""
    Private AuditAfter As String = ""
#End Region

#Region "Constructors / Destructors"
    Public Sub New(ByVal DecisionId As Integer, ByVal DecisionName As String)
        MyBase.New()
        InitializeComponent()
        txtName.Text = DecisionName
        ' Every query and insert on this form is scoped by this id.
        _DecisionId = DecisionId
        bManualSave = True
    End Sub
#End Region

#Region "Event Handlers"
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        LoadDecisionAssign()
        ZTableName = "XXX"
    End Function

    Public Overrides Function SaveComplete() As Boolean
        UpdateDecisionAssign()
    End Function
#End Region

#Region "Methods"

    Private Sub LoadDecisionAssign()
        Dim sSQL As String
        Dim myReader As SqlClient.SqlDataReader
        Dim myRow As Row
        Dim i As Integer

        sSQL = "select a.security_id, a.name, b.decision_id from security a, clinical_decisions_assign b where b.decision_id = " + _DecisionId.ToString
        ' The *= operator is the legacy left outer join, so every security row comes back, with a
        ' null decision_id where no assignment exists. Rows are sorted by name.
        sSQL = sSQL + " and a.security_id *= b.security_id order by 2"
        myReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSQL)
        While myReader.Read
            ' Grid columns are 0 for the security id, 1 for the checkbox and 2 for the name.
            myRow = fgSecurityAssign.Rows.Add()
            myRow.Item(0) = intNullToEmpty(myReader.Item("security_id")).ToString
            myRow.Item(2) = sNullToEmpty(myReader.Item("name")).ToString
            ' Only a positive decision_id checks the box, so unassigned rows stay unchecked.
            If intNullToEmpty(myReader.Item("decision_id")) > 0 Then
                myRow.Item(1) = True
            End If
        End While
        myReader.Close()

        Do While i < fgSecurityAssign.Rows.Count
            ' Row 0 is skipped because it is the grid's fixed header row.
            If i > 0 Then
                If (fgSecurityAssign.Item(i, 1) = True) Then
                    If AuditBefore = "" Then
                        AuditBefore = fgSecurityAssign.Item(i, 2).ToString
                    Else
                        ' For example, checked rows "A" and "C" give "A", CrLf, "C". The name sort
                        ' keeps this order stable, so an unchanged selection compares equal on
                        ' save.
                        AuditBefore = AuditBefore + vbCrLf + fgSecurityAssign.Item(i, 2).ToString
                    End If
                End If
            End If
            i = i + 1
        Loop

    End Sub

    Private Sub UpdateDecisionAssign()
        Dim sSQL As String = ""
        Dim sSQLAudit As String = ""
        Dim i As Integer

        Try
            ' Remove all record
            sSQL = "delete from clinical_decisions_assign where decision_id = " + _DecisionId.ToString
            ' Deleting first and then inserting only checked rows makes the stored set match the
            ' grid exactly, including unchecked removals.
            dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sSQL)

            Dim currentRow As Row

            For Each currentRow In fgSecurityAssign.Rows
                If i > 0 Then
                    If currentRow.Item(1) = True Then
                        sSQL = "insert into clinical_decisions_assign (decision_id, security_id, create_employee_id) values (" _
                        + _DecisionId.ToString + "," + currentRow.Item(0).ToString + "," + gnEmployeeId.ToString + " )"
                        dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sSQL)
                    End If
                End If
                i = i + 1
            Next

            i = 0
            AuditAfter = ""

            ' Loop through Assign grid and pick all items selected as true
            Do While i < fgSecurityAssign.Rows.Count
                If i > 0 Then
                    If (fgSecurityAssign.Item(i, 1) = True) Then
                        If AuditAfter = "" Then
                            AuditAfter = fgSecurityAssign.Item(i, 2).ToString
                        Else
                            AuditAfter = AuditAfter + vbCrLf + fgSecurityAssign.Item(i, 2).ToString
                        End If
                    End If
                End If
                i = i + 1
            Loop

            ' Perform Audits
            If AuditBefore <> AuditAfter Then
                PerformAudits()
            End If
            ' Later saves on this form compare against what was just saved, not the original load.
            AuditBefore = AuditAfter
        Catch ex As Exception
            GlobalErrorHandler(ex)
        End Try
    End Sub

    Private Sub PerformAudits()
        AuditInsert(ZScreenId, gnCurrentPatientId, gnCurrentCaseId, gnCurrentVisitId, AuditBefore, AuditAfter, "", "Assign Clinical Decisions", "M")
    End Sub

#End Region
End Class
