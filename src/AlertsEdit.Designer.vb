<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlertsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SwLabel6 = New melralin.solutions.swWindowControls.swLabel
        Me.lblDescription = New melralin.solutions.swWindowControls.swLabel
        Me.txtDescription = New melralin.solutions.swWindowControls.swTextBox
        Me.cmbOccurs = New melralin.solutions.swWindowControls.swComboBox
        Me.lblOccurs = New melralin.solutions.swWindowControls.swLabel
        Me.lblCount = New melralin.solutions.swWindowControls.swLabel
        Me.txtCount = New melralin.solutions.swWindowControls.swTextBox
        Me.cmbStatus = New melralin.solutions.swWindowControls.swComboBox
        Me.lblStatus = New melralin.solutions.swWindowControls.swLabel
        Me.txtMessage = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel8 = New melralin.solutions.swWindowControls.swLabel
        Me.txtAlertTypeId = New melralin.solutions.swWindowControls.swTextBox
        Me.lblShowWhen = New melralin.solutions.swWindowControls.swLabel
        Me.pnlShowWhen = New melralin.solutions.swWindowControls.swPanel
        Me.rbPatientSelected = New melralin.solutions.swWindowControls.swRadioButton
        Me.rbVisitStarted = New melralin.solutions.swWindowControls.swRadioButton
        Me.SwPanel1 = New melralin.solutions.swWindowControls.swPanel
        Me.rbKioskAlert = New melralin.solutions.swWindowControls.swRadioButton
        Me.rbScheduledAlert = New melralin.solutions.swWindowControls.swRadioButton
        Me.rbInstantMessage = New melralin.solutions.swWindowControls.swRadioButton
        Me.SwTextBox1 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New melralin.solutions.swWindowControls.swLabel
        Me.txtSpecificVisits = New melralin.solutions.swWindowControls.swTextBox
        Me.lnkhimherLower = New System.Windows.Forms.LinkLabel
        Me.lblhimherlower = New melralin.solutions.swWindowControls.swLabel
        Me.LnkHisHer = New System.Windows.Forms.LinkLabel
        Me.LnkhesheLower = New System.Windows.Forms.LinkLabel
        Me.LnkHeShe = New System.Windows.Forms.LinkLabel
        Me.LnkTitleLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstName = New System.Windows.Forms.LinkLabel
        Me.LnkhisherLower = New System.Windows.Forms.LinkLabel
        Me.lblHeSheLower = New melralin.solutions.swWindowControls.swLabel
        Me.lblHisHerLower = New melralin.solutions.swWindowControls.swLabel
        Me.lblHeSheUpper = New melralin.solutions.swWindowControls.swLabel
        Me.lblHisHerUpper = New melralin.solutions.swWindowControls.swLabel
        Me.lblTitleLastName = New melralin.solutions.swWindowControls.swLabel
        Me.lblFirstLastName = New melralin.solutions.swWindowControls.swLabel
        Me.lblFirstName = New melralin.solutions.swWindowControls.swLabel
        Me.lblAvailableVariables = New melralin.solutions.swWindowControls.swLabel
        Me.cbSendToExternalSystem = New melralin.solutions.swWindowControls.swCheckBox
        Me.pnlStandard.SuspendLayout()
        CType(myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShowWhen.SuspendLayout()
        Me.SwPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 584)
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(88, 40)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(80, 23)
        Me.SwLabel6.TabIndex = 2
        Me.SwLabel6.Text = "Type:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel6.ZControlId = 0
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Location = New System.Drawing.Point(88, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(88, 23)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDescription.ZControlId = 0
        '
        'txtDescription
        '
        Me.txtDescription.EnableSpellChecking = False
        Me.txtDescription.Location = New System.Drawing.Point(184, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(368, 24)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'cmbOccurs
        '
        Me.cmbOccurs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOccurs.Location = New System.Drawing.Point(184, 72)
        Me.cmbOccurs.Name = "cmbOccurs"
        Me.cmbOccurs.Size = New System.Drawing.Size(368, 26)
        Me.cmbOccurs.TabIndex = 5
        Me.cmbOccurs.ZColumnName = "occurs"
        Me.cmbOccurs.ZComboBoxId = -35
        Me.cmbOccurs.ZControlId = 0
        Me.cmbOccurs.ZDataType = ""
        Me.cmbOccurs.ZIsKey = False
        Me.cmbOccurs.ZTableName = Nothing
        '
        'lblOccurs
        '
        Me.lblOccurs.BackColor = System.Drawing.Color.Transparent
        Me.lblOccurs.Location = New System.Drawing.Point(88, 72)
        Me.lblOccurs.Name = "lblOccurs"
        Me.lblOccurs.Size = New System.Drawing.Size(80, 23)
        Me.lblOccurs.TabIndex = 4
        Me.lblOccurs.Text = "Occurs:"
        Me.lblOccurs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOccurs.ZControlId = 0
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.Location = New System.Drawing.Point(88, 112)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(88, 23)
        Me.lblCount.TabIndex = 6
        Me.lblCount.Text = "Count:"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCount.ZControlId = 0
        '
        'txtCount
        '
        Me.txtCount.EnableSpellChecking = False
        Me.txtCount.Location = New System.Drawing.Point(184, 112)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(56, 24)
        Me.txtCount.TabIndex = 7
        Me.txtCount.Z_Val_FieldReference = Nothing
        Me.txtCount.Z_Val_MaskEdit = ""
        Me.txtCount.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtCount.Z_Val_Required = False
        Me.txtCount.Z_Val_ShowErrorIcon = False
        Me.txtCount.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtCount.Z_Val_ValidText = Nothing
        Me.txtCount.ZColumnName = "counter"
        Me.txtCount.ZControlId = 0
        Me.txtCount.ZDataType = "Number"
        Me.txtCount.ZIsKey = False
        Me.txtCount.ZNotesMiscKey = False
        Me.txtCount.ZScreenPartId = 0
        Me.txtCount.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(184, 328)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 15
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Location = New System.Drawing.Point(88, 328)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(88, 23)
        Me.lblStatus.TabIndex = 14
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.ZControlId = 0
        '
        'txtMessage
        '
        Me.txtMessage.EnableSpellChecking = False
        Me.txtMessage.Location = New System.Drawing.Point(184, 176)
        Me.txtMessage.MaxLength = 2000
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(368, 144)
        Me.txtMessage.TabIndex = 13
        Me.txtMessage.Z_Val_FieldReference = Nothing
        Me.txtMessage.Z_Val_MaskEdit = ""
        Me.txtMessage.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtMessage.Z_Val_Required = False
        Me.txtMessage.Z_Val_ShowErrorIcon = False
        Me.txtMessage.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtMessage.Z_Val_ValidText = Nothing
        Me.txtMessage.ZColumnName = "message_text"
        Me.txtMessage.ZControlId = 0
        Me.txtMessage.ZDataType = Nothing
        Me.txtMessage.ZIsKey = False
        Me.txtMessage.ZNotesMiscKey = False
        Me.txtMessage.ZScreenPartId = 0
        Me.txtMessage.ZTableName = Nothing
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(88, 184)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel8.TabIndex = 12
        Me.SwLabel8.Text = "Message:"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel8.ZControlId = 0
        '
        'txtAlertTypeId
        '
        Me.txtAlertTypeId.EnableSpellChecking = False
        Me.txtAlertTypeId.Location = New System.Drawing.Point(416, 328)
        Me.txtAlertTypeId.Name = "txtAlertTypeId"
        Me.txtAlertTypeId.Size = New System.Drawing.Size(56, 24)
        Me.txtAlertTypeId.TabIndex = 30
        Me.txtAlertTypeId.Visible = False
        Me.txtAlertTypeId.Z_Val_FieldReference = Nothing
        Me.txtAlertTypeId.Z_Val_MaskEdit = ""
        Me.txtAlertTypeId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtAlertTypeId.Z_Val_Required = False
        Me.txtAlertTypeId.Z_Val_ShowErrorIcon = False
        Me.txtAlertTypeId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtAlertTypeId.Z_Val_ValidText = Nothing
        Me.txtAlertTypeId.ZColumnName = "alert_type_id"
        Me.txtAlertTypeId.ZControlId = 0
        Me.txtAlertTypeId.ZDataType = "Number"
        Me.txtAlertTypeId.ZIsKey = True
        Me.txtAlertTypeId.ZNotesMiscKey = False
        Me.txtAlertTypeId.ZScreenPartId = 0
        Me.txtAlertTypeId.ZTableName = Nothing
        '
        'lblShowWhen
        '
        Me.lblShowWhen.BackColor = System.Drawing.Color.Transparent
        Me.lblShowWhen.Location = New System.Drawing.Point(88, 144)
        Me.lblShowWhen.Name = "lblShowWhen"
        Me.lblShowWhen.Size = New System.Drawing.Size(96, 23)
        Me.lblShowWhen.TabIndex = 10
        Me.lblShowWhen.Text = "Show When:"
        Me.lblShowWhen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblShowWhen.ZControlId = 0
        '
        'pnlShowWhen
        '
        Me.pnlShowWhen.BackColor = System.Drawing.Color.Transparent
        Me.pnlShowWhen.Controls.Add(Me.rbPatientSelected)
        Me.pnlShowWhen.Controls.Add(Me.rbVisitStarted)
        Me.pnlShowWhen.Location = New System.Drawing.Point(184, 144)
        Me.pnlShowWhen.Name = "pnlShowWhen"
        Me.pnlShowWhen.Size = New System.Drawing.Size(347, 24)
        Me.pnlShowWhen.TabIndex = 11
        Me.pnlShowWhen.ZColumnName = ""
        Me.pnlShowWhen.ZPanelType = 1
        '
        'rbPatientSelected
        '
        Me.rbPatientSelected.BackColor = System.Drawing.Color.Transparent
        Me.rbPatientSelected.Location = New System.Drawing.Point(0, 0)
        Me.rbPatientSelected.Name = "rbPatientSelected"
        Me.rbPatientSelected.Size = New System.Drawing.Size(136, 24)
        Me.rbPatientSelected.TabIndex = 0
        Me.rbPatientSelected.Text = "Patient Selected"
        Me.rbPatientSelected.UseVisualStyleBackColor = False
        Me.rbPatientSelected.ZCheckedColor = 0
        Me.rbPatientSelected.ZColumnName = "show_when"
        Me.rbPatientSelected.ZControlId = 0
        Me.rbPatientSelected.ZDatabaseValue = Nothing
        Me.rbPatientSelected.ZFamily = 1
        Me.rbPatientSelected.ZIsKey = False
        Me.rbPatientSelected.ZSaveValue = Nothing
        Me.rbPatientSelected.ZTableName = Nothing
        '
        'rbVisitStarted
        '
        Me.rbVisitStarted.BackColor = System.Drawing.Color.Transparent
        Me.rbVisitStarted.Location = New System.Drawing.Point(160, 0)
        Me.rbVisitStarted.Name = "rbVisitStarted"
        Me.rbVisitStarted.Size = New System.Drawing.Size(112, 24)
        Me.rbVisitStarted.TabIndex = 1
        Me.rbVisitStarted.Text = "Visit Started"
        Me.rbVisitStarted.UseVisualStyleBackColor = False
        Me.rbVisitStarted.ZCheckedColor = 0
        Me.rbVisitStarted.ZColumnName = "show_when"
        Me.rbVisitStarted.ZControlId = 0
        Me.rbVisitStarted.ZDatabaseValue = Nothing
        Me.rbVisitStarted.ZFamily = 0
        Me.rbVisitStarted.ZIsKey = False
        Me.rbVisitStarted.ZSaveValue = Nothing
        Me.rbVisitStarted.ZTableName = Nothing
        '
        'SwPanel1
        '
        Me.SwPanel1.BackColor = System.Drawing.Color.Transparent
        Me.SwPanel1.Controls.Add(Me.rbKioskAlert)
        Me.SwPanel1.Controls.Add(Me.rbScheduledAlert)
        Me.SwPanel1.Controls.Add(Me.rbInstantMessage)
        Me.SwPanel1.Location = New System.Drawing.Point(184, 40)
        Me.SwPanel1.Name = "SwPanel1"
        Me.SwPanel1.Size = New System.Drawing.Size(377, 24)
        Me.SwPanel1.TabIndex = 3
        Me.SwPanel1.ZColumnName = ""
        Me.SwPanel1.ZPanelType = 1
        '
        'rbKioskAlert
        '
        Me.rbKioskAlert.BackColor = System.Drawing.Color.Transparent
        Me.rbKioskAlert.Location = New System.Drawing.Point(278, 0)
        Me.rbKioskAlert.Name = "rbKioskAlert"
        Me.rbKioskAlert.Size = New System.Drawing.Size(100, 24)
        Me.rbKioskAlert.TabIndex = 2
        Me.rbKioskAlert.Text = "Kiosk Alert"
        Me.rbKioskAlert.UseVisualStyleBackColor = False
        Me.rbKioskAlert.ZCheckedColor = 0
        Me.rbKioskAlert.ZColumnName = "message_type"
        Me.rbKioskAlert.ZControlId = 0
        Me.rbKioskAlert.ZDatabaseValue = Nothing
        Me.rbKioskAlert.ZFamily = 0
        Me.rbKioskAlert.ZIsKey = False
        Me.rbKioskAlert.ZSaveValue = Nothing
        Me.rbKioskAlert.ZTableName = Nothing
        '
        'rbScheduledAlert
        '
        Me.rbScheduledAlert.BackColor = System.Drawing.Color.Transparent
        Me.rbScheduledAlert.Location = New System.Drawing.Point(0, 0)
        Me.rbScheduledAlert.Name = "rbScheduledAlert"
        Me.rbScheduledAlert.Size = New System.Drawing.Size(136, 24)
        Me.rbScheduledAlert.TabIndex = 0
        Me.rbScheduledAlert.Text = "Scheduled Alert"
        Me.rbScheduledAlert.UseVisualStyleBackColor = False
        Me.rbScheduledAlert.ZCheckedColor = 0
        Me.rbScheduledAlert.ZColumnName = "message_type"
        Me.rbScheduledAlert.ZControlId = 0
        Me.rbScheduledAlert.ZDatabaseValue = Nothing
        Me.rbScheduledAlert.ZFamily = 1
        Me.rbScheduledAlert.ZIsKey = False
        Me.rbScheduledAlert.ZSaveValue = Nothing
        Me.rbScheduledAlert.ZTableName = Nothing
        '
        'rbInstantMessage
        '
        Me.rbInstantMessage.BackColor = System.Drawing.Color.Transparent
        Me.rbInstantMessage.Location = New System.Drawing.Point(138, 0)
        Me.rbInstantMessage.Name = "rbInstantMessage"
        Me.rbInstantMessage.Size = New System.Drawing.Size(152, 24)
        Me.rbInstantMessage.TabIndex = 1
        Me.rbInstantMessage.Text = "Instant Message"
        Me.rbInstantMessage.UseVisualStyleBackColor = False
        Me.rbInstantMessage.ZCheckedColor = 0
        Me.rbInstantMessage.ZColumnName = "message_type"
        Me.rbInstantMessage.ZControlId = 0
        Me.rbInstantMessage.ZDatabaseValue = Nothing
        Me.rbInstantMessage.ZFamily = 0
        Me.rbInstantMessage.ZIsKey = False
        Me.rbInstantMessage.ZSaveValue = Nothing
        Me.rbInstantMessage.ZTableName = Nothing
        '
        'SwTextBox1
        '
        Me.SwTextBox1.EnableSpellChecking = False
        Me.SwTextBox1.Location = New System.Drawing.Point(480, 328)
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.Size = New System.Drawing.Size(56, 24)
        Me.SwTextBox1.TabIndex = 130
        Me.SwTextBox1.Visible = False
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "sequence_no"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = "Number"
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(248, 112)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel1.TabIndex = 8
        Me.SwLabel1.Text = "Specific Visits:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtSpecificVisits
        '
        Me.txtSpecificVisits.EnableSpellChecking = False
        Me.txtSpecificVisits.Location = New System.Drawing.Point(360, 112)
        Me.txtSpecificVisits.Name = "txtSpecificVisits"
        Me.txtSpecificVisits.Size = New System.Drawing.Size(192, 24)
        Me.txtSpecificVisits.TabIndex = 9
        Me.txtSpecificVisits.Z_Val_FieldReference = Nothing
        Me.txtSpecificVisits.Z_Val_MaskEdit = ""
        Me.txtSpecificVisits.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtSpecificVisits.Z_Val_Required = False
        Me.txtSpecificVisits.Z_Val_ShowErrorIcon = False
        Me.txtSpecificVisits.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtSpecificVisits.Z_Val_ValidText = Nothing
        Me.txtSpecificVisits.ZColumnName = "counter_multiple"
        Me.txtSpecificVisits.ZControlId = 0
        Me.txtSpecificVisits.ZDataType = ""
        Me.txtSpecificVisits.ZIsKey = False
        Me.txtSpecificVisits.ZNotesMiscKey = False
        Me.txtSpecificVisits.ZScreenPartId = 0
        Me.txtSpecificVisits.ZTableName = Nothing
        '
        'lnkhimherLower
        '
        Me.lnkhimherLower.BackColor = System.Drawing.Color.Transparent
        Me.lnkhimherLower.Location = New System.Drawing.Point(345, 552)
        Me.lnkhimherLower.Name = "lnkhimherLower"
        Me.lnkhimherLower.Size = New System.Drawing.Size(128, 23)
        Me.lnkhimherLower.TabIndex = 147
        Me.lnkhimherLower.TabStop = True
        Me.lnkhimherLower.Text = "<him/her>"
        '
        'lblhimherlower
        '
        Me.lblhimherlower.BackColor = System.Drawing.Color.Transparent
        Me.lblhimherlower.Location = New System.Drawing.Point(121, 552)
        Me.lblhimherlower.Name = "lblhimherlower"
        Me.lblhimherlower.Size = New System.Drawing.Size(160, 24)
        Me.lblhimherlower.TabIndex = 146
        Me.lblhimherlower.Text = "him/her (lower case)"
        Me.lblhimherlower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblhimherlower.ZControlId = 0
        '
        'LnkHisHer
        '
        Me.LnkHisHer.BackColor = System.Drawing.Color.Transparent
        Me.LnkHisHer.Location = New System.Drawing.Point(345, 456)
        Me.LnkHisHer.Name = "LnkHisHer"
        Me.LnkHisHer.Size = New System.Drawing.Size(128, 23)
        Me.LnkHisHer.TabIndex = 145
        Me.LnkHisHer.TabStop = True
        Me.LnkHisHer.Text = "<His/Her>"
        '
        'LnkhesheLower
        '
        Me.LnkhesheLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhesheLower.Location = New System.Drawing.Point(345, 528)
        Me.LnkhesheLower.Name = "LnkhesheLower"
        Me.LnkhesheLower.Size = New System.Drawing.Size(128, 23)
        Me.LnkhesheLower.TabIndex = 144
        Me.LnkhesheLower.TabStop = True
        Me.LnkhesheLower.Text = "<he/she>"
        '
        'LnkHeShe
        '
        Me.LnkHeShe.BackColor = System.Drawing.Color.Transparent
        Me.LnkHeShe.Location = New System.Drawing.Point(345, 480)
        Me.LnkHeShe.Name = "LnkHeShe"
        Me.LnkHeShe.Size = New System.Drawing.Size(128, 23)
        Me.LnkHeShe.TabIndex = 143
        Me.LnkHeShe.TabStop = True
        Me.LnkHeShe.Text = "<He/She>"
        '
        'LnkTitleLastName
        '
        Me.LnkTitleLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkTitleLastName.Location = New System.Drawing.Point(345, 432)
        Me.LnkTitleLastName.Name = "LnkTitleLastName"
        Me.LnkTitleLastName.Size = New System.Drawing.Size(128, 23)
        Me.LnkTitleLastName.TabIndex = 142
        Me.LnkTitleLastName.TabStop = True
        Me.LnkTitleLastName.Text = "<TitleLastName>"
        '
        'LnkFirstLastName
        '
        Me.LnkFirstLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstLastName.Location = New System.Drawing.Point(345, 408)
        Me.LnkFirstLastName.Name = "LnkFirstLastName"
        Me.LnkFirstLastName.Size = New System.Drawing.Size(128, 23)
        Me.LnkFirstLastName.TabIndex = 141
        Me.LnkFirstLastName.TabStop = True
        Me.LnkFirstLastName.Text = "<FirstLastName>"
        '
        'LnkFirstName
        '
        Me.LnkFirstName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstName.Location = New System.Drawing.Point(345, 384)
        Me.LnkFirstName.Name = "LnkFirstName"
        Me.LnkFirstName.Size = New System.Drawing.Size(128, 23)
        Me.LnkFirstName.TabIndex = 140
        Me.LnkFirstName.TabStop = True
        Me.LnkFirstName.Text = "<FirstName>"
        '
        'LnkhisherLower
        '
        Me.LnkhisherLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhisherLower.Location = New System.Drawing.Point(345, 504)
        Me.LnkhisherLower.Name = "LnkhisherLower"
        Me.LnkhisherLower.Size = New System.Drawing.Size(128, 23)
        Me.LnkhisherLower.TabIndex = 139
        Me.LnkhisherLower.TabStop = True
        Me.LnkhisherLower.Text = "<his/her>"
        '
        'lblHeSheLower
        '
        Me.lblHeSheLower.BackColor = System.Drawing.Color.Transparent
        Me.lblHeSheLower.Location = New System.Drawing.Point(121, 528)
        Me.lblHeSheLower.Name = "lblHeSheLower"
        Me.lblHeSheLower.Size = New System.Drawing.Size(160, 24)
        Me.lblHeSheLower.TabIndex = 138
        Me.lblHeSheLower.Text = "he/she (lower case)"
        Me.lblHeSheLower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeSheLower.ZControlId = 0
        '
        'lblHisHerLower
        '
        Me.lblHisHerLower.BackColor = System.Drawing.Color.Transparent
        Me.lblHisHerLower.Location = New System.Drawing.Point(121, 504)
        Me.lblHisHerLower.Name = "lblHisHerLower"
        Me.lblHisHerLower.Size = New System.Drawing.Size(152, 24)
        Me.lblHisHerLower.TabIndex = 137
        Me.lblHisHerLower.Text = "his/her (lower case)"
        Me.lblHisHerLower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHisHerLower.ZControlId = 0
        '
        'lblHeSheUpper
        '
        Me.lblHeSheUpper.BackColor = System.Drawing.Color.Transparent
        Me.lblHeSheUpper.Location = New System.Drawing.Point(121, 480)
        Me.lblHeSheUpper.Name = "lblHeSheUpper"
        Me.lblHeSheUpper.Size = New System.Drawing.Size(160, 24)
        Me.lblHeSheUpper.TabIndex = 136
        Me.lblHeSheUpper.Text = "He/She (upper case)"
        Me.lblHeSheUpper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeSheUpper.ZControlId = 0
        '
        'lblHisHerUpper
        '
        Me.lblHisHerUpper.BackColor = System.Drawing.Color.Transparent
        Me.lblHisHerUpper.Location = New System.Drawing.Point(121, 456)
        Me.lblHisHerUpper.Name = "lblHisHerUpper"
        Me.lblHisHerUpper.Size = New System.Drawing.Size(152, 24)
        Me.lblHisHerUpper.TabIndex = 135
        Me.lblHisHerUpper.Text = "His/Her (upper case)"
        Me.lblHisHerUpper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHisHerUpper.ZControlId = 0
        '
        'lblTitleLastName
        '
        Me.lblTitleLastName.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleLastName.Location = New System.Drawing.Point(121, 432)
        Me.lblTitleLastName.Name = "lblTitleLastName"
        Me.lblTitleLastName.Size = New System.Drawing.Size(128, 24)
        Me.lblTitleLastName.TabIndex = 134
        Me.lblTitleLastName.Text = "Title && Last Name"
        Me.lblTitleLastName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitleLastName.ZControlId = 0
        '
        'lblFirstLastName
        '
        Me.lblFirstLastName.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstLastName.Location = New System.Drawing.Point(121, 408)
        Me.lblFirstLastName.Name = "lblFirstLastName"
        Me.lblFirstLastName.Size = New System.Drawing.Size(136, 24)
        Me.lblFirstLastName.TabIndex = 133
        Me.lblFirstLastName.Text = "First && Last Name"
        Me.lblFirstLastName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFirstLastName.ZControlId = 0
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstName.Location = New System.Drawing.Point(121, 384)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(88, 24)
        Me.lblFirstName.TabIndex = 132
        Me.lblFirstName.Text = "First Name"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFirstName.ZControlId = 0
        '
        'lblAvailableVariables
        '
        Me.lblAvailableVariables.BackColor = System.Drawing.Color.Transparent
        Me.lblAvailableVariables.Location = New System.Drawing.Point(89, 360)
        Me.lblAvailableVariables.Name = "lblAvailableVariables"
        Me.lblAvailableVariables.Size = New System.Drawing.Size(160, 24)
        Me.lblAvailableVariables.TabIndex = 131
        Me.lblAvailableVariables.Text = "Available Variables:"
        Me.lblAvailableVariables.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAvailableVariables.ZControlId = 0
        '
        'cbSendToExternalSystem
        '
        Me.cbSendToExternalSystem.BackColor = System.Drawing.Color.Transparent
        Me.cbSendToExternalSystem.Location = New System.Drawing.Point(352, 328)
        Me.cbSendToExternalSystem.Name = "cbSendToExternalSystem"
        Me.cbSendToExternalSystem.Size = New System.Drawing.Size(176, 24)
        Me.cbSendToExternalSystem.TabIndex = 148
        Me.cbSendToExternalSystem.Text = "Send Instant to PMP"
        Me.cbSendToExternalSystem.UseVisualStyleBackColor = False
        Me.cbSendToExternalSystem.Visible = False
        Me.cbSendToExternalSystem.ZCheckedColor = 0
        Me.cbSendToExternalSystem.ZColumnName = "send_to_external_system"
        Me.cbSendToExternalSystem.ZControlId = 0
        Me.cbSendToExternalSystem.ZDatabaseValue = Nothing
        Me.cbSendToExternalSystem.ZIsKey = False
        Me.cbSendToExternalSystem.ZSaveValue = "Y"
        Me.cbSendToExternalSystem.ZTableName = Nothing
        '
        'AlertsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(562, 584)
        Me.Controls.Add(Me.cbSendToExternalSystem)
        Me.Controls.Add(Me.lnkhimherLower)
        Me.Controls.Add(Me.lblhimherlower)
        Me.Controls.Add(Me.LnkHisHer)
        Me.Controls.Add(Me.LnkhesheLower)
        Me.Controls.Add(Me.LnkHeShe)
        Me.Controls.Add(Me.LnkTitleLastName)
        Me.Controls.Add(Me.LnkFirstLastName)
        Me.Controls.Add(Me.LnkFirstName)
        Me.Controls.Add(Me.LnkhisherLower)
        Me.Controls.Add(Me.lblHeSheLower)
        Me.Controls.Add(Me.lblHisHerLower)
        Me.Controls.Add(Me.lblHeSheUpper)
        Me.Controls.Add(Me.lblHisHerUpper)
        Me.Controls.Add(Me.lblTitleLastName)
        Me.Controls.Add(Me.lblFirstLastName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.lblAvailableVariables)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.txtSpecificVisits)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwPanel1)
        Me.Controls.Add(Me.pnlShowWhen)
        Me.Controls.Add(Me.lblShowWhen)
        Me.Controls.Add(Me.txtAlertTypeId)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.SwLabel8)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.txtCount)
        Me.Controls.Add(Me.cmbOccurs)
        Me.Controls.Add(Me.lblOccurs)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel6)
        Me.Name = "AlertsEdit"
        Me.Text = "Alerts Edit"
        Me.ZTableName = "alert_types"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwLabel6, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.lblOccurs, 0)
        Me.Controls.SetChildIndex(Me.cmbOccurs, 0)
        Me.Controls.SetChildIndex(Me.txtCount, 0)
        Me.Controls.SetChildIndex(Me.lblCount, 0)
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.SwLabel8, 0)
        Me.Controls.SetChildIndex(Me.txtMessage, 0)
        Me.Controls.SetChildIndex(Me.txtAlertTypeId, 0)
        Me.Controls.SetChildIndex(Me.lblShowWhen, 0)
        Me.Controls.SetChildIndex(Me.pnlShowWhen, 0)
        Me.Controls.SetChildIndex(Me.SwPanel1, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.txtSpecificVisits, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.lblAvailableVariables, 0)
        Me.Controls.SetChildIndex(Me.lblFirstName, 0)
        Me.Controls.SetChildIndex(Me.lblFirstLastName, 0)
        Me.Controls.SetChildIndex(Me.lblTitleLastName, 0)
        Me.Controls.SetChildIndex(Me.lblHisHerUpper, 0)
        Me.Controls.SetChildIndex(Me.lblHeSheUpper, 0)
        Me.Controls.SetChildIndex(Me.lblHisHerLower, 0)
        Me.Controls.SetChildIndex(Me.lblHeSheLower, 0)
        Me.Controls.SetChildIndex(Me.LnkhisherLower, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstName, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkTitleLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkHeShe, 0)
        Me.Controls.SetChildIndex(Me.LnkhesheLower, 0)
        Me.Controls.SetChildIndex(Me.LnkHisHer, 0)
        Me.Controls.SetChildIndex(Me.lblhimherlower, 0)
        Me.Controls.SetChildIndex(Me.lnkhimherLower, 0)
        Me.Controls.SetChildIndex(Me.cbSendToExternalSystem, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShowWhen.ResumeLayout(False)
        Me.SwPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbKioskAlert As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel8 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cmbOccurs As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtCount As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtMessage As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblOccurs As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblCount As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblShowWhen As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents pnlShowWhen As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents lblDescription As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtAlertTypeId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwPanel1 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents rbScheduledAlert As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbInstantMessage As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents rbPatientSelected As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbVisitStarted As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lnkhimherLower As System.Windows.Forms.LinkLabel
    Friend WithEvents lblhimherlower As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents LnkHisHer As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhesheLower As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkHeShe As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkTitleLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhisherLower As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHeSheLower As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblHisHerLower As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblHeSheUpper As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblHisHerUpper As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblTitleLastName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblFirstLastName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblFirstName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblAvailableVariables As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSpecificVisits As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cbSendToExternalSystem As Melralin.Solutions.swWindowControls.swCheckBox
End Class
