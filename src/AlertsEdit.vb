' Edits one alert type in a data-bound form built on a standard save form, filling in the base
' class's overridable hooks. The constructor puts the key in txtAlertTypeId, sets the caption and
' loads the status and occurs combo boxes. LoadComplete sets defaults for a new record, and
' ValidateForm reports problems through AddErrorMessage. GetNewKey assigns keys and writes the
' chosen radio button texts into the current row of myDataset's ZTableName table, and SaveComplete
' raises Populate. The CheckedChanged handlers enable or disable the scheduling controls, and the
' link labels insert their own text into the message.
Imports melralin.solutions.globals.swglobals

Public Class AlertsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region " Declarations "
    Dim bFilledEmployees As Boolean = False
    Dim EmployeeId As New ArrayList
#End Region

    ''' <summary>
    ''' Raised only from SaveComplete and carries no arguments, so handlers must re-read whatever
    ''' data they show.
    ''' </summary>
    Public Event Populate()

#Region "Privates"
#End Region

#Region " Constructor "

    ''' <summary>
    ''' An AlertTypeId of 0 means adding a new alert type and any other value means editing. The
    ''' integer is implicitly converted to text, so 0 becomes "0" in txtAlertTypeId.
    ''' </summary>
    Public Sub New(ByVal AlertTypeId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.txtAlertTypeId.Text = AlertTypeId
        If AlertTypeId = 0 Then
            Me.Text = "Add New Alert Type"
        Else

            Me.Text = "Edit Existing Alert Type "
        End If
        Me.cmbStatus.LoadComboBox()
        Me.cmbOccurs.LoadComboBox()
        ' The checkbox is only ever made visible here. When gPMPVersion is False, it keeps its
        ' designer visibility.
        If gPMPVersion = True Then
            cbSendToExternalSystem.Visible = True
        End If


    End Sub

#End Region


    ''' <summary>
    ''' Defaults apply only when bnew is True: scheduled alert, status "Active" and the
    ''' patient-selected trigger. An existing record keeps its bound values.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        If bnew Then
            rbScheduledAlert.Checked = True
            cmbStatus.Text = "Active"
            rbPatientSelected.Checked = True
        End If
    End Function

    Public Overrides Function GetNewKey() As Boolean

        ' Both key columns of the current row get their values from GetKey before the radio button
        ' values are written.
        Me.BindingContext(myDataset, ZTableName).Current("alert_type_id") = GetKey(ZTableName, "alert_type_id")
        Me.BindingContext(myDataset, ZTableName).Current("sequence_no") = GetKey(ZTableName, "sequence_no")

        ' The checked type button's Text is pushed into its ZDatabaseValue, and EndCurrentEdit
        ' commits that binding. The text is then also written straight into the row. The instant
        ' message branch writes through its ZColumnName, while the other two write to
        ' "message_type".
        If rbScheduledAlert.Checked Then
            rbScheduledAlert.ZDatabaseValue = rbScheduledAlert.Text
            rbScheduledAlert.DataBindings("ZDatabaseValue").BindingManagerBase.EndCurrentEdit()
            Me.BindingContext(myDataset, ZTableName).Current("message_type") = rbScheduledAlert.Text
        ElseIf rbInstantMessage.Checked Then
            rbInstantMessage.ZDatabaseValue = rbInstantMessage.Text
            rbInstantMessage.DataBindings("ZDatabaseValue").BindingManagerBase.EndCurrentEdit()
            Me.BindingContext(myDataset, ZTableName).Current(rbInstantMessage.ZColumnName) = rbInstantMessage.Text
        ElseIf rbKioskAlert.Checked Then
            rbKioskAlert.ZDatabaseValue = rbKioskAlert.Text
            rbKioskAlert.DataBindings("ZDatabaseValue").BindingManagerBase.EndCurrentEdit()
            Me.BindingContext(myDataset, ZTableName).Current("message_type") = rbKioskAlert.Text
        End If

        ' The trigger column takes the text of whichever trigger button is checked. If neither is
        ' checked, the column is left untouched.
        If rbPatientSelected.Checked Then
            Me.BindingContext(myDataset, ZTableName).Current(rbPatientSelected.ZColumnName) = rbPatientSelected.Text
        ElseIf rbVisitStarted.Checked Then
            Me.BindingContext(myDataset, ZTableName).Current(rbVisitStarted.ZColumnName) = rbVisitStarted.Text
        End If

        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function

    ''' <summary>
    ''' Always returns True. Problems are reported only through AddErrorMessage.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean

        ' In Visual Basic an empty string compares equal to Nothing, so a blank description also
        ' triggers this message.
        If Me.txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If

        If Not (rbInstantMessage.Checked Or rbScheduledAlert.Checked Or rbKioskAlert.Checked) Then
            AddErrorMessage("Please select what type of alert this is.")
        End If

        If Me.cmbStatus.Text = "" Then
            AddErrorMessage("Please enter a status for this alert.")
        End If

        ' A trigger is required only for scheduled alerts. For example, a kiosk alert with neither
        ' trigger checked passes this check.
        If rbScheduledAlert.Checked Then
            If Not (rbPatientSelected.Checked Or rbVisitStarted.Checked) Then
                AddErrorMessage("Please select when this message should be shown.")
            End If

        End If
        Return True
    End Function

    ''' <summary>
    ''' Acts only when the button becomes checked. The handler of the newly checked button then sets
    ''' the state of all four controls.
    ''' </summary>
    Private Sub rbScheduledAlert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbScheduledAlert.CheckedChanged
        If rbScheduledAlert.Checked Then

            cmbOccurs.Enabled = True
            txtCount.Enabled = True
            txtSpecificVisits.Enabled = True
            pnlShowWhen.Enabled = True
        End If
    End Sub

    Private Sub rbInstantMessage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInstantMessage.CheckedChanged
        If rbInstantMessage.Checked Then
            cmbOccurs.Enabled = False
            txtCount.Enabled = False
            txtSpecificVisits.Enabled = False
            pnlShowWhen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectedText replaces the current selection, or inserts at the caret when nothing is
    ''' selected. Focus then returns to txtMessage so typing can continue.
    ''' </summary>
    Private Sub LnkFirstName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstName.LinkClicked
        txtMessage.SelectedText = LnkFirstName.Text
        txtMessage.Focus()
    End Sub

    Private Sub LnkFirstLastName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstLastName.LinkClicked
        txtMessage.SelectedText = LnkFirstLastName.Text
        txtMessage.Focus()
    End Sub

    Private Sub LnkTitleLastName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkTitleLastName.LinkClicked
        txtMessage.SelectedText = LnkTitleLastName.Text
        txtMessage.Focus()
    End Sub

    Private Sub LnkHisHer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHisHer.LinkClicked
        txtMessage.SelectedText = LnkHisHer.Text
        txtMessage.Focus()
    End Sub

    Private Sub LnkHeShe_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHeShe.LinkClicked
        txtMessage.SelectedText = LnkHeShe.Text
        txtMessage.Focus()
    End Sub

    Private Sub LnkhisherLower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhisherLower.LinkClicked
        txtMessage.SelectedText = LnkhisherLower.Text
        txtMessage.Focus()
    End Sub

    Private Sub LnkhesheLower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhesheLower.LinkClicked
        txtMessage.SelectedText = LnkhesheLower.Text
        txtMessage.Focus()
    End Sub

    Private Sub lnkhimherLower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkhimherLower.LinkClicked
        txtMessage.SelectedText = lnkhimherLower.Text
        txtMessage.Focus()
    End Sub

    ''' <summary>
    ''' Kiosk alerts keep the occurrence controls enabled but disable pnlShowWhen, so the trigger
    ''' buttons cannot be changed.
    ''' </summary>
    Private Sub rbKiosk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKioskAlert.CheckedChanged

        If rbKioskAlert.Checked Then
            cmbOccurs.Enabled = True
            txtCount.Enabled = True
            txtSpecificVisits.Enabled = True
            pnlShowWhen.Enabled = False
        End If

    End Sub
End Class
