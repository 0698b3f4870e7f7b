' Lists rows of the clinical_decisions table, showing either the rules of type Decision or those
' of type Reminder, depending on the integer given to the constructor. That mode is kept in
' _formType and steers every button. New and Edit open an editor form and subscribe the matching
' Populate method to its UpdateDecisionList event, so the list reloads whenever the editor raises
' it. Assign opens ClinicalDecisionsAssign for the selected row and is hidden in reminder mode.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.globals.swglobals
Imports System.Data.SqlClient


Public Class ClinicalDecisions
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    ''' <summary>
    ''' Set once in the constructor. Only the value 1 means decisions; any other value, such as 2 or
    ''' 5, means reminders.
    ''' </summary>
    Dim _formType As Integer

    Public Sub New(ByVal type As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        _formType = type
        If _formType = 1 Then
            'make form for clinical decisions
            Call PopulateClinicalDecisions()
        Else
            'make form for patient reminders
            Me.Text = "Patient Reminders"
            ' Column 1 shows the name sub-item, so only its header changes between the two modes.
            lvDecisionList.Columns(1).Text = "Reminders"
            Call PopulatePatientReminders()
            ' Hiding the button means pbAssign_Click cannot fire for reminders.
            pbAssign.Visible = False
        End If

    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click

        If _formType = 1 Then
            ' The editor gets 0 in place of a decision_id taken from a selected row.
            Dim frmDecision As New ClinicalDecisionsEdit2(0)
            AddHandler frmDecision.UpdateDecisionList, AddressOf PopulateClinicalDecisions
            CenterMdiWindow(frmDecision)
            frmDecision.Show()
        Else
            ' Unlike the decision editor, the reminder editor also receives the mode value.
            Dim frmDecision As New ClinicalDecisionsEdit(0, _formType)
            AddHandler frmDecision.UpdateDecisionList, AddressOf PopulatePatientReminders
            CenterMdiWindow(frmDecision)
            frmDecision.Show()
        End If
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvDecisionList.SelectedItems.Count > 0 Then
            If _formType = 1 Then
                ' Sub-item 0 is the item text, which holds decision_id; CInt turns text such as
                ' "42" into 42. With several rows selected, only the first selected index is used.
                Dim frmDecision As New ClinicalDecisionsEdit2(CInt(lvDecisionList.Items(lvDecisionList.SelectedIndices(0)).SubItems(0).Text))
                AddHandler frmDecision.UpdateDecisionList, AddressOf PopulateClinicalDecisions
                CenterMdiWindow(frmDecision)
                frmDecision.Show()
            Else
                Dim frmDecision As New ClinicalDecisionsEdit(CInt(lvDecisionList.Items(lvDecisionList.SelectedIndices(0)).SubItems(0).Text), _formType)
                AddHandler frmDecision.UpdateDecisionList, AddressOf PopulatePatientReminders
                CenterMdiWindow(frmDecision)
                frmDecision.Show()
            End If
        Else
            MessageBox.Show("Please select a row before pressing Edit")
            Return
        End If

    End Sub

    Private Sub PopulateClinicalDecisions()
        Dim drDecisionData As SqlDataReader
        Dim myLVItem As ListViewItem
        Dim sSQLQuery As String

        Call lvDecisionList.Items.Clear()

        sSQLQuery = "select decision_id, status, name from clinical_decisions where rule_type ='Decision'"
        ' The reader is opened before the Try, so if ExecuteReader throws there is no reader to
        ' close.
        drDecisionData = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSQLQuery)
        Try
        While drDecisionData.Read
            ' The id becomes the item text, which Edit and Assign parse back with CInt.
            myLVItem = New ListViewItem(CStr(drDecisionData.Item("decision_id")))
            ' The query returns status before name, but name is added first so that it lands in
            ' column 1.
            myLVItem.SubItems.Add(sNullToEmpty(drDecisionData.Item("name")))
            myLVItem.SubItems.Add(sNullToEmpty(drDecisionData.Item("status")))
            Call lvDecisionList.AddRow(myLVItem)
        End While
        Finally
            ' Closing the reader here, even when a row fails, frees the connection for the next
            ' query.
            drDecisionData.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Works the same way as PopulateClinicalDecisions; only the rule_type filter differs.
    ''' </summary>
    Private Sub PopulatePatientReminders()
        Dim drDecisionData As SqlDataReader
        Dim myLVItem As ListViewItem
        Dim sSQLQuery As String

        Call lvDecisionList.Items.Clear()

        sSQLQuery = "select decision_id, status, name from clinical_decisions where rule_type ='Reminder'"
        drDecisionData = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSQLQuery)
        Try
        While drDecisionData.Read
            myLVItem = New ListViewItem(CStr(drDecisionData.Item("decision_id")))
            myLVItem.SubItems.Add(sNullToEmpty(drDecisionData.Item("name")))
            myLVItem.SubItems.Add(sNullToEmpty(drDecisionData.Item("status")))
            Call lvDecisionList.AddRow(myLVItem)
        End While
        Finally
            drDecisionData.Close()
        End Try

    End Sub

    Private Sub lvDecisionList_DoubleCLick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDecisionList.DoubleClick
        ' Reuses the Edit handler, including its mode choice and its message when no row is
        ' selected.
        pbEdit.PerformClick()
    End Sub

    Private Sub pbAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAssign.Click
        If lvDecisionList.SelectedItems.Count > 0 Then
            ' Passes both the id and the displayed name (sub-item 1) of the first selected row.
            Dim frmDecision As New ClinicalDecisionsAssign(CInt(lvDecisionList.Items(lvDecisionList.SelectedIndices(0)).SubItems(0).Text), lvDecisionList.Items(lvDecisionList.SelectedIndices(0)).SubItems(1).Text)
            CenterMdiWindow(frmDecision)
            frmDecision.Show()
        Else
            MessageBox.Show("Please select a row before pressing Assign")
        End If
    End Sub
End Class
