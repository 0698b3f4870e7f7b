Partial Public Class MUSetup
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MUSetup))
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox4 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTabControl1 = New Melralin.Solutions.swWindowControls.swTabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.SwCheckBox3 = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.SwCheckBox2 = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.SwCheckBox1 = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.cbDontRecordBloodPressure = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.cmbStage = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel21 = New Melralin.Solutions.swWindowControls.swLabel
        Me.dtpMuToDt = New System.Windows.Forms.DateTimePicker
        Me.dtpMuFromDt = New System.Windows.Forms.DateTimePicker
        Me.txtMuToDt = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtMuFromDt = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel20 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel19 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel18 = New Melralin.Solutions.swWindowControls.swLabel
        Me.tpGlobal = New System.Windows.Forms.TabPage
        Me.SwTextBox7 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox6 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwFileOpen5 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.SwTextBox5 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtImportExportId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwFileOpen3 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.SwFileOpen2 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.SwFileOpen1 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.SwTextBox14 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SwTextBox15 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblANS2 = New System.Windows.Forms.Label
        Me.txtANS2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblANS1 = New System.Windows.Forms.Label
        Me.txtANS1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox10 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SwTextBox9 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox8 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblPracticeUsername = New System.Windows.Forms.Label
        Me.SwTextBox11 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblPracticeName = New System.Windows.Forms.Label
        Me.SwTextBox12 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblVendorPassword = New System.Windows.Forms.Label
        Me.lblVendorName = New System.Windows.Forms.Label
        Me.SwTextBox13 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.tpGlobal2 = New System.Windows.Forms.TabPage
        Me.SwFileOpen7 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.SwTextBox16 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwFileOpen4 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.tabHealthVault = New Melralin.Solutions.swWindowControls.swTabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lnkHealthVault = New System.Windows.Forms.LinkLabel
        Me.SwLabel17 = New Melralin.Solutions.swWindowControls.swLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtHVPracticeName = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel13 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtLogoPath = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtAppId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel12 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtFromName = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel14 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pbGenerateNewId = New Melralin.Solutions.swWindowControls.swButton
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDomain = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblStatus = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwFileOpen6 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtEmailText = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel16 = New Melralin.Solutions.swWindowControls.swLabel
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtPrivacyStatement = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel15 = New Melralin.Solutions.swWindowControls.swLabel
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtTermsOfUse = New Melralin.Solutions.swWindowControls.swTextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.txtDirectPort = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel83 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwFileOpen17 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.txtDirectAttachmentDir = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel82 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDirectPassword = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel78 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDirectServer = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel79 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDirectUser = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel80 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel81 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwCheckBox4 = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SwTabControl1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.tpGlobal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tpGlobal2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tabHealthVault.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 480)
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(8, 16)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(288, 23)
        Me.SwLabel4.TabIndex = 0
        Me.SwLabel4.Text = "Export Syndromic Surveillance files to:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel4.ZControlId = 0
        '
        'SwTextBox2
        '
        Me.SwTextBox2.EnableSpellChecking = False
        Me.SwTextBox2.Location = New System.Drawing.Point(64, 40)
        Me.SwTextBox2.MaxLength = 100
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.Size = New System.Drawing.Size(624, 24)
        Me.SwTextBox2.TabIndex = 1
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "surveillance_path"
        Me.SwTextBox2.ZControlId = 0
        Me.SwTextBox2.ZDataType = Nothing
        Me.SwTextBox2.ZIsKey = False
        Me.SwTextBox2.ZNotesMiscKey = False
        Me.SwTextBox2.ZScreenPartId = 0
        Me.SwTextBox2.ZTableName = Nothing
        '
        'SwTextBox3
        '
        Me.SwTextBox3.EnableSpellChecking = False
        Me.SwTextBox3.Location = New System.Drawing.Point(64, 104)
        Me.SwTextBox3.MaxLength = 100
        Me.SwTextBox3.Name = "SwTextBox3"
        Me.SwTextBox3.Size = New System.Drawing.Size(624, 24)
        Me.SwTextBox3.TabIndex = 3
        Me.SwTextBox3.Z_Val_FieldReference = Nothing
        Me.SwTextBox3.Z_Val_MaskEdit = ""
        Me.SwTextBox3.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox3.Z_Val_Required = False
        Me.SwTextBox3.Z_Val_ShowErrorIcon = False
        Me.SwTextBox3.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox3.Z_Val_ValidText = Nothing
        Me.SwTextBox3.ZColumnName = "immunization_path"
        Me.SwTextBox3.ZControlId = 0
        Me.SwTextBox3.ZDataType = Nothing
        Me.SwTextBox3.ZIsKey = False
        Me.SwTextBox3.ZNotesMiscKey = False
        Me.SwTextBox3.ZScreenPartId = 0
        Me.SwTextBox3.ZTableName = Nothing
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(8, 80)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(208, 23)
        Me.SwLabel5.TabIndex = 2
        Me.SwLabel5.Text = "Export Immunization files to:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel5.ZControlId = 0
        '
        'SwTextBox4
        '
        Me.SwTextBox4.EnableSpellChecking = False
        Me.SwTextBox4.Location = New System.Drawing.Point(64, 168)
        Me.SwTextBox4.MaxLength = 100
        Me.SwTextBox4.Name = "SwTextBox4"
        Me.SwTextBox4.Size = New System.Drawing.Size(624, 24)
        Me.SwTextBox4.TabIndex = 5
        Me.SwTextBox4.Z_Val_FieldReference = Nothing
        Me.SwTextBox4.Z_Val_MaskEdit = ""
        Me.SwTextBox4.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox4.Z_Val_Required = False
        Me.SwTextBox4.Z_Val_ShowErrorIcon = False
        Me.SwTextBox4.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox4.Z_Val_ValidText = Nothing
        Me.SwTextBox4.ZColumnName = "ccr_path"
        Me.SwTextBox4.ZControlId = 0
        Me.SwTextBox4.ZDataType = Nothing
        Me.SwTextBox4.ZIsKey = False
        Me.SwTextBox4.ZNotesMiscKey = False
        Me.SwTextBox4.ZScreenPartId = 0
        Me.SwTextBox4.ZTableName = Nothing
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(8, 144)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(152, 23)
        Me.SwLabel6.TabIndex = 4
        Me.SwLabel6.Text = "Export CCR files to:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel6.ZControlId = 0
        '
        'SwTabControl1
        '
        Me.SwTabControl1.Controls.Add(Me.TabPage7)
        Me.SwTabControl1.Controls.Add(Me.tpGlobal)
        Me.SwTabControl1.Controls.Add(Me.TabPage1)
        Me.SwTabControl1.Controls.Add(Me.tpGlobal2)
        Me.SwTabControl1.Controls.Add(Me.TabPage2)
        Me.SwTabControl1.Controls.Add(Me.TabPage8)
        Me.SwTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SwTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.SwTabControl1.Location = New System.Drawing.Point(80, 0)
        Me.SwTabControl1.Name = "SwTabControl1"
        Me.SwTabControl1.SelectedIndex = 0
        Me.SwTabControl1.Size = New System.Drawing.Size(738, 480)
        Me.SwTabControl1.TabIndex = 45
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.SwCheckBox3)
        Me.TabPage7.Controls.Add(Me.SwCheckBox2)
        Me.TabPage7.Controls.Add(Me.SwCheckBox1)
        Me.TabPage7.Controls.Add(Me.cbDontRecordBloodPressure)
        Me.TabPage7.Controls.Add(Me.cmbStage)
        Me.TabPage7.Controls.Add(Me.SwLabel21)
        Me.TabPage7.Controls.Add(Me.dtpMuToDt)
        Me.TabPage7.Controls.Add(Me.dtpMuFromDt)
        Me.TabPage7.Controls.Add(Me.txtMuToDt)
        Me.TabPage7.Controls.Add(Me.txtMuFromDt)
        Me.TabPage7.Controls.Add(Me.SwLabel20)
        Me.TabPage7.Controls.Add(Me.SwLabel19)
        Me.TabPage7.Controls.Add(Me.SwLabel18)
        Me.TabPage7.Location = New System.Drawing.Point(4, 27)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(730, 449)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Main"
        '
        'SwCheckBox3
        '
        Me.SwCheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox3.Location = New System.Drawing.Point(27, 292)
        Me.SwCheckBox3.Name = "SwCheckBox3"
        Me.SwCheckBox3.Size = New System.Drawing.Size(661, 50)
        Me.SwCheckBox3.TabIndex = 97
        Me.SwCheckBox3.Text = "CPOE Medications stage 1 - use original method for calucations (This should usual" & _
            "ly remain unchecked)"
        Me.SwCheckBox3.UseVisualStyleBackColor = False
        Me.SwCheckBox3.ZCheckedColor = 0
        Me.SwCheckBox3.ZColumnName = "cpoe_stage_1_not_alternate"
        Me.SwCheckBox3.ZControlId = 0
        Me.SwCheckBox3.ZDatabaseValue = Nothing
        Me.SwCheckBox3.ZIsKey = False
        Me.SwCheckBox3.ZSaveValue = "Y"
        Me.SwCheckBox3.ZTableName = Nothing
        '
        'SwCheckBox2
        '
        Me.SwCheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox2.Location = New System.Drawing.Point(27, 238)
        Me.SwCheckBox2.Name = "SwCheckBox2"
        Me.SwCheckBox2.Size = New System.Drawing.Size(661, 63)
        Me.SwCheckBox2.TabIndex = 96
        Me.SwCheckBox2.Text = "We record height, weight and blood pressure starting at 2 years old.  The normal" & _
            " default starts at 3 years old."
        Me.SwCheckBox2.UseVisualStyleBackColor = False
        Me.SwCheckBox2.ZCheckedColor = 0
        Me.SwCheckBox2.ZColumnName = "vitals_from_2_years_old"
        Me.SwCheckBox2.ZControlId = 0
        Me.SwCheckBox2.ZDatabaseValue = Nothing
        Me.SwCheckBox2.ZIsKey = False
        Me.SwCheckBox2.ZSaveValue = "Y"
        Me.SwCheckBox2.ZTableName = Nothing
        '
        'SwCheckBox1
        '
        Me.SwCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox1.Location = New System.Drawing.Point(27, 208)
        Me.SwCheckBox1.Name = "SwCheckBox1"
        Me.SwCheckBox1.Size = New System.Drawing.Size(661, 24)
        Me.SwCheckBox1.TabIndex = 95
        Me.SwCheckBox1.Text = "We do not record Height/Length and weight in this office."
        Me.SwCheckBox1.UseVisualStyleBackColor = False
        Me.SwCheckBox1.ZCheckedColor = 0
        Me.SwCheckBox1.ZColumnName = "no_height_weight"
        Me.SwCheckBox1.ZControlId = 0
        Me.SwCheckBox1.ZDatabaseValue = Nothing
        Me.SwCheckBox1.ZIsKey = False
        Me.SwCheckBox1.ZSaveValue = "Y"
        Me.SwCheckBox1.ZTableName = Nothing
        '
        'cbDontRecordBloodPressure
        '
        Me.cbDontRecordBloodPressure.BackColor = System.Drawing.Color.Transparent
        Me.cbDontRecordBloodPressure.Location = New System.Drawing.Point(27, 178)
        Me.cbDontRecordBloodPressure.Name = "cbDontRecordBloodPressure"
        Me.cbDontRecordBloodPressure.Size = New System.Drawing.Size(661, 24)
        Me.cbDontRecordBloodPressure.TabIndex = 94
        Me.cbDontRecordBloodPressure.Text = "We do not record Blood Pressure in this office."
        Me.cbDontRecordBloodPressure.UseVisualStyleBackColor = False
        Me.cbDontRecordBloodPressure.ZCheckedColor = 0
        Me.cbDontRecordBloodPressure.ZColumnName = "no_blood_pressure"
        Me.cbDontRecordBloodPressure.ZControlId = 0
        Me.cbDontRecordBloodPressure.ZDatabaseValue = Nothing
        Me.cbDontRecordBloodPressure.ZIsKey = False
        Me.cbDontRecordBloodPressure.ZSaveValue = "Y"
        Me.cbDontRecordBloodPressure.ZTableName = Nothing
        '
        'cmbStage
        '
        Me.cmbStage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStage.Location = New System.Drawing.Point(112, 128)
        Me.cmbStage.Name = "cmbStage"
        Me.cmbStage.Size = New System.Drawing.Size(264, 26)
        Me.cmbStage.TabIndex = 37
        Me.cmbStage.ZColumnName = "MUStage"
        Me.cmbStage.ZComboBoxId = -70
        Me.cmbStage.ZControlId = 0
        Me.cmbStage.ZDataType = Nothing
        Me.cmbStage.ZIsKey = False
        Me.cmbStage.ZTableName = Nothing
        '
        'SwLabel21
        '
        Me.SwLabel21.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel21.Location = New System.Drawing.Point(24, 128)
        Me.SwLabel21.Name = "SwLabel21"
        Me.SwLabel21.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel21.TabIndex = 36
        Me.SwLabel21.Text = "MU Stage:"
        Me.SwLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel21.ZControlId = 0
        '
        'dtpMuToDt
        '
        Me.dtpMuToDt.Location = New System.Drawing.Point(456, 48)
        Me.dtpMuToDt.Name = "dtpMuToDt"
        Me.dtpMuToDt.ShowCheckBox = True
        Me.dtpMuToDt.Size = New System.Drawing.Size(264, 24)
        Me.dtpMuToDt.TabIndex = 35
        '
        'dtpMuFromDt
        '
        Me.dtpMuFromDt.Location = New System.Drawing.Point(112, 48)
        Me.dtpMuFromDt.Name = "dtpMuFromDt"
        Me.dtpMuFromDt.ShowCheckBox = True
        Me.dtpMuFromDt.Size = New System.Drawing.Size(264, 24)
        Me.dtpMuFromDt.TabIndex = 34
        '
        'txtMuToDt
        '
        Me.txtMuToDt.EnableSpellChecking = False
        Me.txtMuToDt.Location = New System.Drawing.Point(480, 80)
        Me.txtMuToDt.MaxLength = 9
        Me.txtMuToDt.Name = "txtMuToDt"
        Me.txtMuToDt.Size = New System.Drawing.Size(120, 24)
        Me.txtMuToDt.TabIndex = 33
        Me.txtMuToDt.Z_Val_FieldReference = Nothing
        Me.txtMuToDt.Z_Val_MaskEdit = ""
        Me.txtMuToDt.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtMuToDt.Z_Val_Required = False
        Me.txtMuToDt.Z_Val_ShowErrorIcon = False
        Me.txtMuToDt.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtMuToDt.Z_Val_ValidText = Nothing
        Me.txtMuToDt.ZColumnName = "mu_to_dt"
        Me.txtMuToDt.ZControlId = 0
        Me.txtMuToDt.ZDataType = "Date"
        Me.txtMuToDt.ZIsKey = False
        Me.txtMuToDt.ZNotesMiscKey = False
        Me.txtMuToDt.ZScreenPartId = 0
        Me.txtMuToDt.ZTableName = Nothing
        '
        'txtMuFromDt
        '
        Me.txtMuFromDt.EnableSpellChecking = False
        Me.txtMuFromDt.Location = New System.Drawing.Point(160, 80)
        Me.txtMuFromDt.MaxLength = 9
        Me.txtMuFromDt.Name = "txtMuFromDt"
        Me.txtMuFromDt.Size = New System.Drawing.Size(120, 24)
        Me.txtMuFromDt.TabIndex = 32
        Me.txtMuFromDt.Z_Val_FieldReference = Nothing
        Me.txtMuFromDt.Z_Val_MaskEdit = ""
        Me.txtMuFromDt.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtMuFromDt.Z_Val_Required = False
        Me.txtMuFromDt.Z_Val_ShowErrorIcon = False
        Me.txtMuFromDt.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtMuFromDt.Z_Val_ValidText = Nothing
        Me.txtMuFromDt.ZColumnName = "mu_from_dt"
        Me.txtMuFromDt.ZControlId = 0
        Me.txtMuFromDt.ZDataType = "Date"
        Me.txtMuFromDt.ZIsKey = False
        Me.txtMuFromDt.ZNotesMiscKey = False
        Me.txtMuFromDt.ZScreenPartId = 0
        Me.txtMuFromDt.ZTableName = Nothing
        '
        'SwLabel20
        '
        Me.SwLabel20.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel20.Location = New System.Drawing.Point(384, 48)
        Me.SwLabel20.Name = "SwLabel20"
        Me.SwLabel20.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel20.TabIndex = 6
        Me.SwLabel20.Text = "To Date:"
        Me.SwLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel20.ZControlId = 0
        '
        'SwLabel19
        '
        Me.SwLabel19.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel19.Location = New System.Drawing.Point(24, 48)
        Me.SwLabel19.Name = "SwLabel19"
        Me.SwLabel19.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel19.TabIndex = 5
        Me.SwLabel19.Text = "From Date:"
        Me.SwLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel19.ZControlId = 0
        '
        'SwLabel18
        '
        Me.SwLabel18.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel18.Location = New System.Drawing.Point(8, 16)
        Me.SwLabel18.Name = "SwLabel18"
        Me.SwLabel18.Size = New System.Drawing.Size(136, 23)
        Me.SwLabel18.TabIndex = 1
        Me.SwLabel18.Text = "Reporting Period:"
        Me.SwLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel18.ZControlId = 0
        '
        'tpGlobal
        '
        Me.tpGlobal.Controls.Add(Me.SwTextBox7)
        Me.tpGlobal.Controls.Add(Me.SwLabel7)
        Me.tpGlobal.Controls.Add(Me.SwTextBox6)
        Me.tpGlobal.Controls.Add(Me.SwLabel3)
        Me.tpGlobal.Controls.Add(Me.SwFileOpen5)
        Me.tpGlobal.Controls.Add(Me.SwTextBox5)
        Me.tpGlobal.Controls.Add(Me.SwLabel2)
        Me.tpGlobal.Controls.Add(Me.txtImportExportId)
        Me.tpGlobal.Controls.Add(Me.SwFileOpen3)
        Me.tpGlobal.Controls.Add(Me.SwFileOpen2)
        Me.tpGlobal.Controls.Add(Me.SwFileOpen1)
        Me.tpGlobal.Controls.Add(Me.SwLabel6)
        Me.tpGlobal.Controls.Add(Me.SwLabel4)
        Me.tpGlobal.Controls.Add(Me.SwTextBox2)
        Me.tpGlobal.Controls.Add(Me.SwTextBox3)
        Me.tpGlobal.Controls.Add(Me.SwLabel5)
        Me.tpGlobal.Controls.Add(Me.SwTextBox4)
        Me.tpGlobal.Location = New System.Drawing.Point(4, 27)
        Me.tpGlobal.Name = "tpGlobal"
        Me.tpGlobal.Size = New System.Drawing.Size(730, 449)
        Me.tpGlobal.TabIndex = 0
        Me.tpGlobal.Text = "Exports"
        '
        'SwTextBox7
        '
        Me.SwTextBox7.EnableSpellChecking = False
        Me.SwTextBox7.Location = New System.Drawing.Point(184, 296)
        Me.SwTextBox7.MaxLength = 9
        Me.SwTextBox7.Name = "SwTextBox7"
        Me.SwTextBox7.Size = New System.Drawing.Size(120, 24)
        Me.SwTextBox7.TabIndex = 31
        Me.SwTextBox7.Z_Val_FieldReference = Nothing
        Me.SwTextBox7.Z_Val_MaskEdit = ""
        Me.SwTextBox7.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox7.Z_Val_Required = False
        Me.SwTextBox7.Z_Val_ShowErrorIcon = False
        Me.SwTextBox7.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox7.Z_Val_ValidText = Nothing
        Me.SwTextBox7.ZColumnName = "registry_id"
        Me.SwTextBox7.ZControlId = 0
        Me.SwTextBox7.ZDataType = Nothing
        Me.SwTextBox7.ZIsKey = False
        Me.SwTextBox7.ZNotesMiscKey = False
        Me.SwTextBox7.ZScreenPartId = 0
        Me.SwTextBox7.ZTableName = Nothing
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(64, 296)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(111, 23)
        Me.SwLabel7.TabIndex = 30
        Me.SwLabel7.Text = "Registry Id:"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel7.ZControlId = 0
        '
        'SwTextBox6
        '
        Me.SwTextBox6.EnableSpellChecking = False
        Me.SwTextBox6.Location = New System.Drawing.Point(184, 264)
        Me.SwTextBox6.MaxLength = 100
        Me.SwTextBox6.Name = "SwTextBox6"
        Me.SwTextBox6.Size = New System.Drawing.Size(504, 24)
        Me.SwTextBox6.TabIndex = 29
        Me.SwTextBox6.Z_Val_FieldReference = Nothing
        Me.SwTextBox6.Z_Val_MaskEdit = ""
        Me.SwTextBox6.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox6.Z_Val_Required = False
        Me.SwTextBox6.Z_Val_ShowErrorIcon = False
        Me.SwTextBox6.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox6.Z_Val_ValidText = Nothing
        Me.SwTextBox6.ZColumnName = "registry_name"
        Me.SwTextBox6.ZControlId = 0
        Me.SwTextBox6.ZDataType = Nothing
        Me.SwTextBox6.ZIsKey = False
        Me.SwTextBox6.ZNotesMiscKey = False
        Me.SwTextBox6.ZScreenPartId = 0
        Me.SwTextBox6.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(64, 264)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel3.TabIndex = 28
        Me.SwLabel3.Text = "Registry Name:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'SwFileOpen5
        '
        Me.SwFileOpen5.Image = CType(resources.GetObject("SwFileOpen5.Image"), System.Drawing.Image)
        Me.SwFileOpen5.Location = New System.Drawing.Point(689, 232)
        Me.SwFileOpen5.MyFieldToUpdate = Me.SwTextBox5
        Me.SwFileOpen5.Name = "SwFileOpen5"
        Me.SwFileOpen5.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen5.TabIndex = 27
        Me.SwFileOpen5.ZFolderOnly = True
        '
        'SwTextBox5
        '
        Me.SwTextBox5.EnableSpellChecking = False
        Me.SwTextBox5.Location = New System.Drawing.Point(65, 232)
        Me.SwTextBox5.MaxLength = 100
        Me.SwTextBox5.Name = "SwTextBox5"
        Me.SwTextBox5.Size = New System.Drawing.Size(624, 24)
        Me.SwTextBox5.TabIndex = 7
        Me.SwTextBox5.Z_Val_FieldReference = Nothing
        Me.SwTextBox5.Z_Val_MaskEdit = ""
        Me.SwTextBox5.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox5.Z_Val_Required = False
        Me.SwTextBox5.Z_Val_ShowErrorIcon = False
        Me.SwTextBox5.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox5.Z_Val_ValidText = Nothing
        Me.SwTextBox5.ZColumnName = "pqri_path"
        Me.SwTextBox5.ZControlId = 0
        Me.SwTextBox5.ZDataType = Nothing
        Me.SwTextBox5.ZIsKey = False
        Me.SwTextBox5.ZNotesMiscKey = False
        Me.SwTextBox5.ZScreenPartId = 0
        Me.SwTextBox5.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(9, 208)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(152, 23)
        Me.SwLabel2.TabIndex = 6
        Me.SwLabel2.Text = "Export PQRI files to:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'txtImportExportId
        '
        Me.txtImportExportId.EnableSpellChecking = False
        Me.txtImportExportId.Location = New System.Drawing.Point(648, 8)
        Me.txtImportExportId.MaxLength = 100
        Me.txtImportExportId.Name = "txtImportExportId"
        Me.txtImportExportId.Size = New System.Drawing.Size(27, 24)
        Me.txtImportExportId.TabIndex = 24
        Me.txtImportExportId.Visible = False
        Me.txtImportExportId.Z_Val_FieldReference = Nothing
        Me.txtImportExportId.Z_Val_MaskEdit = ""
        Me.txtImportExportId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtImportExportId.Z_Val_Required = False
        Me.txtImportExportId.Z_Val_ShowErrorIcon = False
        Me.txtImportExportId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtImportExportId.Z_Val_ValidText = Nothing
        Me.txtImportExportId.ZColumnName = "import_export_id"
        Me.txtImportExportId.ZControlId = 0
        Me.txtImportExportId.ZDataType = "Number"
        Me.txtImportExportId.ZIsKey = True
        Me.txtImportExportId.ZNotesMiscKey = False
        Me.txtImportExportId.ZScreenPartId = 0
        Me.txtImportExportId.ZTableName = Nothing
        '
        'SwFileOpen3
        '
        Me.SwFileOpen3.Image = CType(resources.GetObject("SwFileOpen3.Image"), System.Drawing.Image)
        Me.SwFileOpen3.Location = New System.Drawing.Point(688, 40)
        Me.SwFileOpen3.MyFieldToUpdate = Me.SwTextBox2
        Me.SwFileOpen3.Name = "SwFileOpen3"
        Me.SwFileOpen3.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen3.TabIndex = 2
        Me.SwFileOpen3.ZFolderOnly = True
        '
        'SwFileOpen2
        '
        Me.SwFileOpen2.Image = CType(resources.GetObject("SwFileOpen2.Image"), System.Drawing.Image)
        Me.SwFileOpen2.Location = New System.Drawing.Point(688, 104)
        Me.SwFileOpen2.MyFieldToUpdate = Me.SwTextBox3
        Me.SwFileOpen2.Name = "SwFileOpen2"
        Me.SwFileOpen2.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen2.TabIndex = 5
        Me.SwFileOpen2.ZFolderOnly = True
        '
        'SwFileOpen1
        '
        Me.SwFileOpen1.Image = CType(resources.GetObject("SwFileOpen1.Image"), System.Drawing.Image)
        Me.SwFileOpen1.Location = New System.Drawing.Point(688, 168)
        Me.SwFileOpen1.MyFieldToUpdate = Me.SwTextBox4
        Me.SwFileOpen1.Name = "SwFileOpen1"
        Me.SwFileOpen1.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen1.TabIndex = 8
        Me.SwFileOpen1.ZFolderOnly = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SwCheckBox4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.SwTextBox14)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.SwTextBox15)
        Me.TabPage1.Controls.Add(Me.lblANS2)
        Me.TabPage1.Controls.Add(Me.txtANS2)
        Me.TabPage1.Controls.Add(Me.lblANS1)
        Me.TabPage1.Controls.Add(Me.txtANS1)
        Me.TabPage1.Controls.Add(Me.SwTextBox10)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.SwTextBox9)
        Me.TabPage1.Controls.Add(Me.SwTextBox8)
        Me.TabPage1.Controls.Add(Me.lblPracticeUsername)
        Me.TabPage1.Controls.Add(Me.SwTextBox11)
        Me.TabPage1.Controls.Add(Me.lblPracticeName)
        Me.TabPage1.Controls.Add(Me.SwTextBox12)
        Me.TabPage1.Controls.Add(Me.lblVendorPassword)
        Me.TabPage1.Controls.Add(Me.lblVendorName)
        Me.TabPage1.Controls.Add(Me.SwTextBox13)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(730, 449)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Dr. First"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 304)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 23)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Application Name:"
        '
        'SwTextBox14
        '
        Me.SwTextBox14.EnableSpellChecking = False
        Me.SwTextBox14.Location = New System.Drawing.Point(224, 304)
        Me.SwTextBox14.MaxLength = 100
        Me.SwTextBox14.Name = "SwTextBox14"
        Me.SwTextBox14.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox14.TabIndex = 19
        Me.SwTextBox14.Z_Val_FieldReference = Nothing
        Me.SwTextBox14.Z_Val_MaskEdit = ""
        Me.SwTextBox14.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox14.Z_Val_Required = False
        Me.SwTextBox14.Z_Val_ShowErrorIcon = False
        Me.SwTextBox14.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox14.Z_Val_ValidText = Nothing
        Me.SwTextBox14.ZColumnName = "rcopia_app"
        Me.SwTextBox14.ZControlId = 0
        Me.SwTextBox14.ZDataType = Nothing
        Me.SwTextBox14.ZIsKey = False
        Me.SwTextBox14.ZNotesMiscKey = False
        Me.SwTextBox14.ZScreenPartId = 0
        Me.SwTextBox14.ZTableName = Nothing
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Practice Name:"
        '
        'SwTextBox15
        '
        Me.SwTextBox15.EnableSpellChecking = False
        Me.SwTextBox15.Location = New System.Drawing.Point(224, 272)
        Me.SwTextBox15.MaxLength = 100
        Me.SwTextBox15.Name = "SwTextBox15"
        Me.SwTextBox15.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox15.TabIndex = 17
        Me.SwTextBox15.Z_Val_FieldReference = Nothing
        Me.SwTextBox15.Z_Val_MaskEdit = ""
        Me.SwTextBox15.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox15.Z_Val_Required = False
        Me.SwTextBox15.Z_Val_ShowErrorIcon = False
        Me.SwTextBox15.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox15.Z_Val_ValidText = Nothing
        Me.SwTextBox15.ZColumnName = "rcopia_practice_name"
        Me.SwTextBox15.ZControlId = 0
        Me.SwTextBox15.ZDataType = Nothing
        Me.SwTextBox15.ZIsKey = False
        Me.SwTextBox15.ZNotesMiscKey = False
        Me.SwTextBox15.ZScreenPartId = 0
        Me.SwTextBox15.ZTableName = Nothing
        '
        'lblANS2
        '
        Me.lblANS2.Location = New System.Drawing.Point(8, 240)
        Me.lblANS2.Name = "lblANS2"
        Me.lblANS2.Size = New System.Drawing.Size(160, 23)
        Me.lblANS2.TabIndex = 14
        Me.lblANS2.Text = "ANS 2:"
        '
        'txtANS2
        '
        Me.txtANS2.EnableSpellChecking = False
        Me.txtANS2.Location = New System.Drawing.Point(224, 240)
        Me.txtANS2.MaxLength = 100
        Me.txtANS2.Name = "txtANS2"
        Me.txtANS2.Size = New System.Drawing.Size(448, 24)
        Me.txtANS2.TabIndex = 15
        Me.txtANS2.Z_Val_FieldReference = Nothing
        Me.txtANS2.Z_Val_MaskEdit = ""
        Me.txtANS2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtANS2.Z_Val_Required = False
        Me.txtANS2.Z_Val_ShowErrorIcon = False
        Me.txtANS2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtANS2.Z_Val_ValidText = Nothing
        Me.txtANS2.ZColumnName = "rcopia_ans2"
        Me.txtANS2.ZControlId = 0
        Me.txtANS2.ZDataType = Nothing
        Me.txtANS2.ZIsKey = False
        Me.txtANS2.ZNotesMiscKey = False
        Me.txtANS2.ZScreenPartId = 0
        Me.txtANS2.ZTableName = Nothing
        '
        'lblANS1
        '
        Me.lblANS1.Location = New System.Drawing.Point(8, 208)
        Me.lblANS1.Name = "lblANS1"
        Me.lblANS1.Size = New System.Drawing.Size(160, 23)
        Me.lblANS1.TabIndex = 12
        Me.lblANS1.Text = "ANS 1:"
        '
        'txtANS1
        '
        Me.txtANS1.EnableSpellChecking = False
        Me.txtANS1.Location = New System.Drawing.Point(224, 208)
        Me.txtANS1.MaxLength = 100
        Me.txtANS1.Name = "txtANS1"
        Me.txtANS1.Size = New System.Drawing.Size(448, 24)
        Me.txtANS1.TabIndex = 13
        Me.txtANS1.Z_Val_FieldReference = Nothing
        Me.txtANS1.Z_Val_MaskEdit = ""
        Me.txtANS1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtANS1.Z_Val_Required = False
        Me.txtANS1.Z_Val_ShowErrorIcon = False
        Me.txtANS1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtANS1.Z_Val_ValidText = Nothing
        Me.txtANS1.ZColumnName = "rcopia_ans1"
        Me.txtANS1.ZControlId = 0
        Me.txtANS1.ZDataType = Nothing
        Me.txtANS1.ZIsKey = False
        Me.txtANS1.ZNotesMiscKey = False
        Me.txtANS1.ZScreenPartId = 0
        Me.txtANS1.ZTableName = Nothing
        '
        'SwTextBox10
        '
        Me.SwTextBox10.EnableSpellChecking = False
        Me.SwTextBox10.Location = New System.Drawing.Point(224, 80)
        Me.SwTextBox10.MaxLength = 100
        Me.SwTextBox10.Name = "SwTextBox10"
        Me.SwTextBox10.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox10.TabIndex = 5
        Me.SwTextBox10.Z_Val_FieldReference = Nothing
        Me.SwTextBox10.Z_Val_MaskEdit = ""
        Me.SwTextBox10.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox10.Z_Val_Required = False
        Me.SwTextBox10.Z_Val_ShowErrorIcon = False
        Me.SwTextBox10.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox10.Z_Val_ValidText = Nothing
        Me.SwTextBox10.ZColumnName = "rcopia_patient_system_name"
        Me.SwTextBox10.ZControlId = 0
        Me.SwTextBox10.ZDataType = Nothing
        Me.SwTextBox10.ZIsKey = False
        Me.SwTextBox10.ZNotesMiscKey = False
        Me.SwTextBox10.ZScreenPartId = 0
        Me.SwTextBox10.ZTableName = Nothing
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Patient System Name:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 23)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "User Secret Key:"
        '
        'SwTextBox9
        '
        Me.SwTextBox9.EnableSpellChecking = False
        Me.SwTextBox9.Location = New System.Drawing.Point(224, 176)
        Me.SwTextBox9.MaxLength = 100
        Me.SwTextBox9.Name = "SwTextBox9"
        Me.SwTextBox9.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox9.TabIndex = 11
        Me.SwTextBox9.Z_Val_FieldReference = Nothing
        Me.SwTextBox9.Z_Val_MaskEdit = ""
        Me.SwTextBox9.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox9.Z_Val_Required = False
        Me.SwTextBox9.Z_Val_ShowErrorIcon = False
        Me.SwTextBox9.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox9.Z_Val_ValidText = Nothing
        Me.SwTextBox9.ZColumnName = "rcopia_secret_key"
        Me.SwTextBox9.ZControlId = 0
        Me.SwTextBox9.ZDataType = Nothing
        Me.SwTextBox9.ZIsKey = False
        Me.SwTextBox9.ZNotesMiscKey = False
        Me.SwTextBox9.ZScreenPartId = 0
        Me.SwTextBox9.ZTableName = Nothing
        '
        'SwTextBox8
        '
        Me.SwTextBox8.EnableSpellChecking = False
        Me.SwTextBox8.Location = New System.Drawing.Point(224, 144)
        Me.SwTextBox8.MaxLength = 100
        Me.SwTextBox8.Name = "SwTextBox8"
        Me.SwTextBox8.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox8.TabIndex = 9
        Me.SwTextBox8.Z_Val_FieldReference = Nothing
        Me.SwTextBox8.Z_Val_MaskEdit = ""
        Me.SwTextBox8.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox8.Z_Val_Required = False
        Me.SwTextBox8.Z_Val_ShowErrorIcon = False
        Me.SwTextBox8.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox8.Z_Val_ValidText = Nothing
        Me.SwTextBox8.ZColumnName = "rcopia_user_id"
        Me.SwTextBox8.ZControlId = 0
        Me.SwTextBox8.ZDataType = Nothing
        Me.SwTextBox8.ZIsKey = False
        Me.SwTextBox8.ZNotesMiscKey = False
        Me.SwTextBox8.ZScreenPartId = 0
        Me.SwTextBox8.ZTableName = Nothing
        '
        'lblPracticeUsername
        '
        Me.lblPracticeUsername.Location = New System.Drawing.Point(8, 144)
        Me.lblPracticeUsername.Name = "lblPracticeUsername"
        Me.lblPracticeUsername.Size = New System.Drawing.Size(160, 23)
        Me.lblPracticeUsername.TabIndex = 8
        Me.lblPracticeUsername.Text = "User ID:"
        '
        'SwTextBox11
        '
        Me.SwTextBox11.EnableSpellChecking = False
        Me.SwTextBox11.Location = New System.Drawing.Point(224, 112)
        Me.SwTextBox11.MaxLength = 100
        Me.SwTextBox11.Name = "SwTextBox11"
        Me.SwTextBox11.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox11.TabIndex = 7
        Me.SwTextBox11.Z_Val_FieldReference = Nothing
        Me.SwTextBox11.Z_Val_MaskEdit = ""
        Me.SwTextBox11.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox11.Z_Val_Required = False
        Me.SwTextBox11.Z_Val_ShowErrorIcon = False
        Me.SwTextBox11.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox11.Z_Val_ValidText = Nothing
        Me.SwTextBox11.ZColumnName = "rcopia_user_external_id"
        Me.SwTextBox11.ZControlId = 0
        Me.SwTextBox11.ZDataType = Nothing
        Me.SwTextBox11.ZIsKey = False
        Me.SwTextBox11.ZNotesMiscKey = False
        Me.SwTextBox11.ZScreenPartId = 0
        Me.SwTextBox11.ZTableName = Nothing
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Location = New System.Drawing.Point(8, 112)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(152, 23)
        Me.lblPracticeName.TabIndex = 6
        Me.lblPracticeName.Text = "User External ID:"
        '
        'SwTextBox12
        '
        Me.SwTextBox12.EnableSpellChecking = False
        Me.SwTextBox12.Location = New System.Drawing.Point(224, 48)
        Me.SwTextBox12.MaxLength = 100
        Me.SwTextBox12.Name = "SwTextBox12"
        Me.SwTextBox12.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox12.TabIndex = 3
        Me.SwTextBox12.Z_Val_FieldReference = Nothing
        Me.SwTextBox12.Z_Val_MaskEdit = ""
        Me.SwTextBox12.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox12.Z_Val_Required = False
        Me.SwTextBox12.Z_Val_ShowErrorIcon = False
        Me.SwTextBox12.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox12.Z_Val_ValidText = Nothing
        Me.SwTextBox12.ZColumnName = "rcopia_practice_user_name"
        Me.SwTextBox12.ZControlId = 0
        Me.SwTextBox12.ZDataType = Nothing
        Me.SwTextBox12.ZIsKey = False
        Me.SwTextBox12.ZNotesMiscKey = False
        Me.SwTextBox12.ZScreenPartId = 0
        Me.SwTextBox12.ZTableName = Nothing
        '
        'lblVendorPassword
        '
        Me.lblVendorPassword.Location = New System.Drawing.Point(8, 48)
        Me.lblVendorPassword.Name = "lblVendorPassword"
        Me.lblVendorPassword.Size = New System.Drawing.Size(168, 23)
        Me.lblVendorPassword.TabIndex = 2
        Me.lblVendorPassword.Text = "Practice User Name:"
        '
        'lblVendorName
        '
        Me.lblVendorName.Location = New System.Drawing.Point(8, 16)
        Me.lblVendorName.Name = "lblVendorName"
        Me.lblVendorName.Size = New System.Drawing.Size(168, 23)
        Me.lblVendorName.TabIndex = 0
        Me.lblVendorName.Text = "Portal System Name:"
        '
        'SwTextBox13
        '
        Me.SwTextBox13.EnableSpellChecking = False
        Me.SwTextBox13.Location = New System.Drawing.Point(224, 16)
        Me.SwTextBox13.MaxLength = 100
        Me.SwTextBox13.Name = "SwTextBox13"
        Me.SwTextBox13.Size = New System.Drawing.Size(448, 24)
        Me.SwTextBox13.TabIndex = 1
        Me.SwTextBox13.Z_Val_FieldReference = Nothing
        Me.SwTextBox13.Z_Val_MaskEdit = ""
        Me.SwTextBox13.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox13.Z_Val_Required = False
        Me.SwTextBox13.Z_Val_ShowErrorIcon = False
        Me.SwTextBox13.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox13.Z_Val_ValidText = Nothing
        Me.SwTextBox13.ZColumnName = "rcopia_portal_system_name"
        Me.SwTextBox13.ZControlId = 0
        Me.SwTextBox13.ZDataType = Nothing
        Me.SwTextBox13.ZIsKey = False
        Me.SwTextBox13.ZNotesMiscKey = False
        Me.SwTextBox13.ZScreenPartId = 0
        Me.SwTextBox13.ZTableName = Nothing
        '
        'tpGlobal2
        '
        Me.tpGlobal2.Controls.Add(Me.SwFileOpen7)
        Me.tpGlobal2.Controls.Add(Me.SwTextBox16)
        Me.tpGlobal2.Controls.Add(Me.SwLabel22)
        Me.tpGlobal2.Controls.Add(Me.SwFileOpen4)
        Me.tpGlobal2.Controls.Add(Me.SwTextBox1)
        Me.tpGlobal2.Controls.Add(Me.SwLabel1)
        Me.tpGlobal2.Location = New System.Drawing.Point(4, 27)
        Me.tpGlobal2.Name = "tpGlobal2"
        Me.tpGlobal2.Size = New System.Drawing.Size(730, 449)
        Me.tpGlobal2.TabIndex = 3
        Me.tpGlobal2.Text = "Imports"
        '
        'SwFileOpen7
        '
        Me.SwFileOpen7.Image = CType(resources.GetObject("SwFileOpen7.Image"), System.Drawing.Image)
        Me.SwFileOpen7.Location = New System.Drawing.Point(688, 102)
        Me.SwFileOpen7.MyFieldToUpdate = Me.SwTextBox16
        Me.SwFileOpen7.Name = "SwFileOpen7"
        Me.SwFileOpen7.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen7.TabIndex = 5
        Me.SwFileOpen7.ZFolderOnly = True
        '
        'SwTextBox16
        '
        Me.SwTextBox16.EnableSpellChecking = False
        Me.SwTextBox16.Location = New System.Drawing.Point(64, 104)
        Me.SwTextBox16.MaxLength = 100
        Me.SwTextBox16.Name = "SwTextBox16"
        Me.SwTextBox16.Size = New System.Drawing.Size(624, 24)
        Me.SwTextBox16.TabIndex = 4
        Me.SwTextBox16.Z_Val_FieldReference = Nothing
        Me.SwTextBox16.Z_Val_MaskEdit = ""
        Me.SwTextBox16.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox16.Z_Val_Required = False
        Me.SwTextBox16.Z_Val_ShowErrorIcon = False
        Me.SwTextBox16.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox16.Z_Val_ValidText = Nothing
        Me.SwTextBox16.ZColumnName = "images_path"
        Me.SwTextBox16.ZControlId = 0
        Me.SwTextBox16.ZDataType = Nothing
        Me.SwTextBox16.ZIsKey = False
        Me.SwTextBox16.ZNotesMiscKey = False
        Me.SwTextBox16.ZScreenPartId = 0
        Me.SwTextBox16.ZTableName = Nothing
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Location = New System.Drawing.Point(8, 80)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(224, 23)
        Me.SwLabel22.TabIndex = 3
        Me.SwLabel22.Text = "Import Patient Images from:"
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel22.ZControlId = 0
        '
        'SwFileOpen4
        '
        Me.SwFileOpen4.Image = CType(resources.GetObject("SwFileOpen4.Image"), System.Drawing.Image)
        Me.SwFileOpen4.Location = New System.Drawing.Point(688, 40)
        Me.SwFileOpen4.MyFieldToUpdate = Me.SwTextBox1
        Me.SwFileOpen4.Name = "SwFileOpen4"
        Me.SwFileOpen4.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen4.TabIndex = 2
        Me.SwFileOpen4.ZFolderOnly = True
        '
        'SwTextBox1
        '
        Me.SwTextBox1.EnableSpellChecking = False
        Me.SwTextBox1.Location = New System.Drawing.Point(64, 40)
        Me.SwTextBox1.MaxLength = 100
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.Size = New System.Drawing.Size(624, 24)
        Me.SwTextBox1.TabIndex = 1
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "lab_results_path"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(8, 16)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(224, 23)
        Me.SwLabel1.TabIndex = 0
        Me.SwLabel1.Text = "Import Labratory Results from:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tabHealthVault)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(730, 449)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Microsoft HealthVault"
        '
        'tabHealthVault
        '
        Me.tabHealthVault.Controls.Add(Me.TabPage3)
        Me.tabHealthVault.Controls.Add(Me.TabPage4)
        Me.tabHealthVault.Controls.Add(Me.TabPage5)
        Me.tabHealthVault.Controls.Add(Me.TabPage6)
        Me.tabHealthVault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHealthVault.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tabHealthVault.Location = New System.Drawing.Point(0, 0)
        Me.tabHealthVault.Name = "tabHealthVault"
        Me.tabHealthVault.SelectedIndex = 0
        Me.tabHealthVault.Size = New System.Drawing.Size(730, 449)
        Me.tabHealthVault.TabIndex = 17
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lnkHealthVault)
        Me.TabPage3.Controls.Add(Me.SwLabel17)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.txtHVPracticeName)
        Me.TabPage3.Controls.Add(Me.SwLabel13)
        Me.TabPage3.Controls.Add(Me.txtLogoPath)
        Me.TabPage3.Controls.Add(Me.txtAppId)
        Me.TabPage3.Controls.Add(Me.SwLabel12)
        Me.TabPage3.Controls.Add(Me.SwLabel11)
        Me.TabPage3.Controls.Add(Me.txtFromName)
        Me.TabPage3.Controls.Add(Me.SwLabel14)
        Me.TabPage3.Controls.Add(Me.pbGenerateNewId)
        Me.TabPage3.Controls.Add(Me.SwLabel10)
        Me.TabPage3.Controls.Add(Me.SwLabel9)
        Me.TabPage3.Controls.Add(Me.txtDomain)
        Me.TabPage3.Controls.Add(Me.lblStatus)
        Me.TabPage3.Controls.Add(Me.SwFileOpen6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(722, 418)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Main"
        '
        'lnkHealthVault
        '
        Me.lnkHealthVault.Location = New System.Drawing.Point(288, 104)
        Me.lnkHealthVault.Name = "lnkHealthVault"
        Me.lnkHealthVault.Size = New System.Drawing.Size(100, 23)
        Me.lnkHealthVault.TabIndex = 21
        Me.lnkHealthVault.TabStop = True
        Me.lnkHealthVault.Text = "Learn More"
        '
        'SwLabel17
        '
        Me.SwLabel17.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel17.Location = New System.Drawing.Point(8, 72)
        Me.SwLabel17.Name = "SwLabel17"
        Me.SwLabel17.Size = New System.Drawing.Size(656, 48)
        Me.SwLabel17.TabIndex = 20
        Me.SwLabel17.Text = resources.GetString("SwLabel17.Text")
        Me.SwLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel17.ZControlId = 0
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Practice Name:"
        '
        'txtHVPracticeName
        '
        Me.txtHVPracticeName.EnableSpellChecking = False
        Me.txtHVPracticeName.Location = New System.Drawing.Point(136, 376)
        Me.txtHVPracticeName.MaxLength = 100
        Me.txtHVPracticeName.Name = "txtHVPracticeName"
        Me.txtHVPracticeName.Size = New System.Drawing.Size(368, 24)
        Me.txtHVPracticeName.TabIndex = 19
        Me.txtHVPracticeName.Z_Val_FieldReference = Nothing
        Me.txtHVPracticeName.Z_Val_MaskEdit = ""
        Me.txtHVPracticeName.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtHVPracticeName.Z_Val_Required = False
        Me.txtHVPracticeName.Z_Val_ShowErrorIcon = False
        Me.txtHVPracticeName.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtHVPracticeName.Z_Val_ValidText = Nothing
        Me.txtHVPracticeName.ZColumnName = "health_vault_practice_name"
        Me.txtHVPracticeName.ZControlId = 0
        Me.txtHVPracticeName.ZDataType = Nothing
        Me.txtHVPracticeName.ZIsKey = False
        Me.txtHVPracticeName.ZNotesMiscKey = False
        Me.txtHVPracticeName.ZScreenPartId = 0
        Me.txtHVPracticeName.ZTableName = Nothing
        '
        'SwLabel13
        '
        Me.SwLabel13.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel13.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel13.Name = "SwLabel13"
        Me.SwLabel13.Size = New System.Drawing.Size(656, 56)
        Me.SwLabel13.TabIndex = 0
        Me.SwLabel13.Text = resources.GetString("SwLabel13.Text")
        Me.SwLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel13.ZControlId = 0
        '
        'txtLogoPath
        '
        Me.txtLogoPath.BackColor = System.Drawing.SystemColors.Window
        Me.txtLogoPath.EnableSpellChecking = False
        Me.txtLogoPath.Location = New System.Drawing.Point(8, 280)
        Me.txtLogoPath.MaxLength = 100
        Me.txtLogoPath.Name = "txtLogoPath"
        Me.txtLogoPath.ReadOnly = True
        Me.txtLogoPath.Size = New System.Drawing.Size(624, 24)
        Me.txtLogoPath.TabIndex = 7
        Me.txtLogoPath.Z_Val_FieldReference = Nothing
        Me.txtLogoPath.Z_Val_MaskEdit = ""
        Me.txtLogoPath.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtLogoPath.Z_Val_Required = False
        Me.txtLogoPath.Z_Val_ShowErrorIcon = False
        Me.txtLogoPath.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtLogoPath.Z_Val_ValidText = Nothing
        Me.txtLogoPath.ZColumnName = "logo_path"
        Me.txtLogoPath.ZControlId = 0
        Me.txtLogoPath.ZDataType = Nothing
        Me.txtLogoPath.ZIsKey = False
        Me.txtLogoPath.ZNotesMiscKey = False
        Me.txtLogoPath.ZScreenPartId = 0
        Me.txtLogoPath.ZTableName = Nothing
        '
        'txtAppId
        '
        Me.txtAppId.BackColor = System.Drawing.SystemColors.Window
        Me.txtAppId.EnableSpellChecking = False
        Me.txtAppId.Location = New System.Drawing.Point(8, 208)
        Me.txtAppId.MaxLength = 100
        Me.txtAppId.Name = "txtAppId"
        Me.txtAppId.ReadOnly = True
        Me.txtAppId.Size = New System.Drawing.Size(624, 24)
        Me.txtAppId.TabIndex = 5
        Me.txtAppId.Z_Val_FieldReference = Nothing
        Me.txtAppId.Z_Val_MaskEdit = ""
        Me.txtAppId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtAppId.Z_Val_Required = False
        Me.txtAppId.Z_Val_ShowErrorIcon = False
        Me.txtAppId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtAppId.Z_Val_ValidText = Nothing
        Me.txtAppId.ZColumnName = "health_vault_id"
        Me.txtAppId.ZControlId = 0
        Me.txtAppId.ZDataType = Nothing
        Me.txtAppId.ZIsKey = False
        Me.txtAppId.ZNotesMiscKey = False
        Me.txtAppId.ZScreenPartId = 0
        Me.txtAppId.ZTableName = ""
        '
        'SwLabel12
        '
        Me.SwLabel12.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel12.Location = New System.Drawing.Point(8, 248)
        Me.SwLabel12.Name = "SwLabel12"
        Me.SwLabel12.Size = New System.Drawing.Size(304, 24)
        Me.SwLabel12.TabIndex = 6
        Me.SwLabel12.Text = "Select Office Logo (120 x 60):"
        Me.SwLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel12.ZControlId = 0
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(104, 144)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(416, 24)
        Me.SwLabel11.TabIndex = 1
        Me.SwLabel11.Text = "NOTE:  Enter ""From  Name""  text field with no spaces."
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel11.ZControlId = 0
        '
        'txtFromName
        '
        Me.txtFromName.EnableSpellChecking = False
        Me.txtFromName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFromName.Location = New System.Drawing.Point(136, 312)
        Me.txtFromName.MaxLength = 100
        Me.txtFromName.Name = "txtFromName"
        Me.txtFromName.Size = New System.Drawing.Size(368, 24)
        Me.txtFromName.TabIndex = 14
        Me.txtFromName.Z_Val_FieldReference = Nothing
        Me.txtFromName.Z_Val_MaskEdit = ""
        Me.txtFromName.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFromName.Z_Val_Required = False
        Me.txtFromName.Z_Val_ShowErrorIcon = False
        Me.txtFromName.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtFromName.Z_Val_ValidText = ""
        Me.txtFromName.ZColumnName = "from_name"
        Me.txtFromName.ZControlId = 0
        Me.txtFromName.ZDataType = Nothing
        Me.txtFromName.ZIsKey = False
        Me.txtFromName.ZNotesMiscKey = False
        Me.txtFromName.ZScreenPartId = 0
        Me.txtFromName.ZTableName = ""
        '
        'SwLabel14
        '
        Me.SwLabel14.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel14.Location = New System.Drawing.Point(176, 176)
        Me.SwLabel14.Name = "SwLabel14"
        Me.SwLabel14.Size = New System.Drawing.Size(56, 23)
        Me.SwLabel14.TabIndex = 3
        Me.SwLabel14.Text = "Staus:"
        Me.SwLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel14.ZControlId = 0
        '
        'pbGenerateNewId
        '
        Me.pbGenerateNewId.Location = New System.Drawing.Point(8, 176)
        Me.pbGenerateNewId.Name = "pbGenerateNewId"
        Me.pbGenerateNewId.Size = New System.Drawing.Size(136, 23)
        Me.pbGenerateNewId.TabIndex = 2
        Me.pbGenerateNewId.Text = "Generate New ID"
        Me.pbGenerateNewId.ZControlId = 0
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(8, 312)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(120, 23)
        Me.SwLabel10.TabIndex = 13
        Me.SwLabel10.Text = "From Name:"
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel10.ZControlId = 0
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(8, 344)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(72, 24)
        Me.SwLabel9.TabIndex = 15
        Me.SwLabel9.Text = "Domain:"
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel9.ZControlId = 0
        '
        'txtDomain
        '
        Me.txtDomain.EnableSpellChecking = False
        Me.txtDomain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDomain.Location = New System.Drawing.Point(136, 344)
        Me.txtDomain.MaxLength = 100
        Me.txtDomain.Name = "txtDomain"
        Me.txtDomain.Size = New System.Drawing.Size(368, 24)
        Me.txtDomain.TabIndex = 16
        Me.txtDomain.Z_Val_FieldReference = Nothing
        Me.txtDomain.Z_Val_MaskEdit = ""
        Me.txtDomain.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDomain.Z_Val_Required = False
        Me.txtDomain.Z_Val_ShowErrorIcon = False
        Me.txtDomain.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDomain.Z_Val_ValidText = Nothing
        Me.txtDomain.ZColumnName = "domain"
        Me.txtDomain.ZControlId = 0
        Me.txtDomain.ZDataType = Nothing
        Me.txtDomain.ZIsKey = False
        Me.txtDomain.ZNotesMiscKey = False
        Me.txtDomain.ZScreenPartId = 0
        Me.txtDomain.ZTableName = ""
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(232, 176)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(112, 24)
        Me.lblStatus.TabIndex = 4
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.ZControlId = 0
        '
        'SwFileOpen6
        '
        Me.SwFileOpen6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwFileOpen6.Image = CType(resources.GetObject("SwFileOpen6.Image"), System.Drawing.Image)
        Me.SwFileOpen6.Location = New System.Drawing.Point(632, 280)
        Me.SwFileOpen6.MyFieldToUpdate = Me.txtLogoPath
        Me.SwFileOpen6.Name = "SwFileOpen6"
        Me.SwFileOpen6.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen6.TabIndex = 8
        Me.SwFileOpen6.ZFolderOnly = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtEmailText)
        Me.TabPage4.Controls.Add(Me.SwLabel16)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(722, 423)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Email"
        '
        'txtEmailText
        '
        Me.txtEmailText.EnableSpellChecking = False
        Me.txtEmailText.Location = New System.Drawing.Point(137, 9)
        Me.txtEmailText.MaxLength = 1000
        Me.txtEmailText.Multiline = True
        Me.txtEmailText.Name = "txtEmailText"
        Me.txtEmailText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmailText.Size = New System.Drawing.Size(576, 400)
        Me.txtEmailText.TabIndex = 12
        Me.txtEmailText.Z_Val_FieldReference = Nothing
        Me.txtEmailText.Z_Val_MaskEdit = ""
        Me.txtEmailText.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtEmailText.Z_Val_Required = False
        Me.txtEmailText.Z_Val_ShowErrorIcon = False
        Me.txtEmailText.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtEmailText.Z_Val_ValidText = Nothing
        Me.txtEmailText.ZColumnName = "health_vault_email"
        Me.txtEmailText.ZControlId = 0
        Me.txtEmailText.ZDataType = Nothing
        Me.txtEmailText.ZIsKey = False
        Me.txtEmailText.ZNotesMiscKey = False
        Me.txtEmailText.ZScreenPartId = 0
        Me.txtEmailText.ZTableName = Nothing
        '
        'SwLabel16
        '
        Me.SwLabel16.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel16.Location = New System.Drawing.Point(9, 9)
        Me.SwLabel16.Name = "SwLabel16"
        Me.SwLabel16.Size = New System.Drawing.Size(128, 24)
        Me.SwLabel16.TabIndex = 11
        Me.SwLabel16.Text = "Email Text:"
        Me.SwLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel16.ZControlId = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtPrivacyStatement)
        Me.TabPage5.Controls.Add(Me.SwLabel15)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(722, 423)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Privacy"
        '
        'txtPrivacyStatement
        '
        Me.txtPrivacyStatement.EnableSpellChecking = False
        Me.txtPrivacyStatement.Location = New System.Drawing.Point(136, 8)
        Me.txtPrivacyStatement.MaxLength = 3000
        Me.txtPrivacyStatement.Multiline = True
        Me.txtPrivacyStatement.Name = "txtPrivacyStatement"
        Me.txtPrivacyStatement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrivacyStatement.Size = New System.Drawing.Size(576, 400)
        Me.txtPrivacyStatement.TabIndex = 10
        Me.txtPrivacyStatement.Z_Val_FieldReference = Nothing
        Me.txtPrivacyStatement.Z_Val_MaskEdit = ""
        Me.txtPrivacyStatement.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPrivacyStatement.Z_Val_Required = False
        Me.txtPrivacyStatement.Z_Val_ShowErrorIcon = False
        Me.txtPrivacyStatement.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPrivacyStatement.Z_Val_ValidText = Nothing
        Me.txtPrivacyStatement.ZColumnName = "privacy_statement"
        Me.txtPrivacyStatement.ZControlId = 0
        Me.txtPrivacyStatement.ZDataType = Nothing
        Me.txtPrivacyStatement.ZIsKey = False
        Me.txtPrivacyStatement.ZNotesMiscKey = False
        Me.txtPrivacyStatement.ZScreenPartId = 0
        Me.txtPrivacyStatement.ZTableName = Nothing
        '
        'SwLabel15
        '
        Me.SwLabel15.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel15.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel15.Name = "SwLabel15"
        Me.SwLabel15.Size = New System.Drawing.Size(128, 40)
        Me.SwLabel15.TabIndex = 9
        Me.SwLabel15.Text = "Privacy Statement:"
        Me.SwLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel15.ZControlId = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.SwLabel8)
        Me.TabPage6.Controls.Add(Me.txtTermsOfUse)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(722, 423)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Terms Of Use"
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel8.TabIndex = 11
        Me.SwLabel8.Text = "Terms Of Use:"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel8.ZControlId = 0
        '
        'txtTermsOfUse
        '
        Me.txtTermsOfUse.EnableSpellChecking = False
        Me.txtTermsOfUse.Location = New System.Drawing.Point(136, 8)
        Me.txtTermsOfUse.MaxLength = 3000
        Me.txtTermsOfUse.Multiline = True
        Me.txtTermsOfUse.Name = "txtTermsOfUse"
        Me.txtTermsOfUse.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTermsOfUse.Size = New System.Drawing.Size(576, 400)
        Me.txtTermsOfUse.TabIndex = 12
        Me.txtTermsOfUse.Z_Val_FieldReference = Nothing
        Me.txtTermsOfUse.Z_Val_MaskEdit = ""
        Me.txtTermsOfUse.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtTermsOfUse.Z_Val_Required = False
        Me.txtTermsOfUse.Z_Val_ShowErrorIcon = False
        Me.txtTermsOfUse.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtTermsOfUse.Z_Val_ValidText = Nothing
        Me.txtTermsOfUse.ZColumnName = "terms_of_use"
        Me.txtTermsOfUse.ZControlId = 0
        Me.txtTermsOfUse.ZDataType = Nothing
        Me.txtTermsOfUse.ZIsKey = False
        Me.txtTermsOfUse.ZNotesMiscKey = False
        Me.txtTermsOfUse.ZScreenPartId = 0
        Me.txtTermsOfUse.ZTableName = Nothing
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.txtDirectPort)
        Me.TabPage8.Controls.Add(Me.SwLabel83)
        Me.TabPage8.Controls.Add(Me.SwFileOpen17)
        Me.TabPage8.Controls.Add(Me.SwLabel82)
        Me.TabPage8.Controls.Add(Me.txtDirectPassword)
        Me.TabPage8.Controls.Add(Me.SwLabel78)
        Me.TabPage8.Controls.Add(Me.txtDirectServer)
        Me.TabPage8.Controls.Add(Me.SwLabel79)
        Me.TabPage8.Controls.Add(Me.txtDirectUser)
        Me.TabPage8.Controls.Add(Me.SwLabel80)
        Me.TabPage8.Controls.Add(Me.txtDirectAttachmentDir)
        Me.TabPage8.Controls.Add(Me.SwLabel81)
        Me.TabPage8.Location = New System.Drawing.Point(4, 27)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(730, 449)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Direct E-Mail"
        '
        'txtDirectPort
        '
        Me.txtDirectPort.EnableSpellChecking = False
        Me.txtDirectPort.Location = New System.Drawing.Point(165, 167)
        Me.txtDirectPort.MaxLength = 50
        Me.txtDirectPort.Name = "txtDirectPort"
        Me.txtDirectPort.Size = New System.Drawing.Size(445, 24)
        Me.txtDirectPort.TabIndex = 38
        Me.txtDirectPort.Z_Val_FieldReference = Nothing
        Me.txtDirectPort.Z_Val_MaskEdit = ""
        Me.txtDirectPort.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDirectPort.Z_Val_Required = False
        Me.txtDirectPort.Z_Val_ShowErrorIcon = False
        Me.txtDirectPort.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDirectPort.Z_Val_ValidText = Nothing
        Me.txtDirectPort.ZColumnName = "direct_port"
        Me.txtDirectPort.ZControlId = 0
        Me.txtDirectPort.ZDataType = Nothing
        Me.txtDirectPort.ZIsKey = False
        Me.txtDirectPort.ZNotesMiscKey = False
        Me.txtDirectPort.ZScreenPartId = 0
        Me.txtDirectPort.ZTableName = Nothing
        '
        'SwLabel83
        '
        Me.SwLabel83.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel83.Location = New System.Drawing.Point(6, 167)
        Me.SwLabel83.Name = "SwLabel83"
        Me.SwLabel83.Size = New System.Drawing.Size(120, 24)
        Me.SwLabel83.TabIndex = 37
        Me.SwLabel83.Text = "Port:"
        Me.SwLabel83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel83.ZControlId = 0
        '
        'SwFileOpen17
        '
        Me.SwFileOpen17.Image = CType(resources.GetObject("SwFileOpen17.Image"), System.Drawing.Image)
        Me.SwFileOpen17.Location = New System.Drawing.Point(612, 39)
        Me.SwFileOpen17.MyFieldToUpdate = Me.txtDirectAttachmentDir
        Me.SwFileOpen17.Name = "SwFileOpen17"
        Me.SwFileOpen17.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen17.TabIndex = 36
        Me.SwFileOpen17.ZFolderOnly = True
        '
        'txtDirectAttachmentDir
        '
        Me.txtDirectAttachmentDir.EnableSpellChecking = False
        Me.txtDirectAttachmentDir.Location = New System.Drawing.Point(165, 39)
        Me.txtDirectAttachmentDir.MaxLength = 300
        Me.txtDirectAttachmentDir.Name = "txtDirectAttachmentDir"
        Me.txtDirectAttachmentDir.ReadOnly = True
        Me.txtDirectAttachmentDir.Size = New System.Drawing.Size(445, 24)
        Me.txtDirectAttachmentDir.TabIndex = 30
        Me.txtDirectAttachmentDir.Z_Val_FieldReference = Nothing
        Me.txtDirectAttachmentDir.Z_Val_MaskEdit = ""
        Me.txtDirectAttachmentDir.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDirectAttachmentDir.Z_Val_Required = False
        Me.txtDirectAttachmentDir.Z_Val_ShowErrorIcon = False
        Me.txtDirectAttachmentDir.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDirectAttachmentDir.Z_Val_ValidText = Nothing
        Me.txtDirectAttachmentDir.ZColumnName = "direct_attachment_dir"
        Me.txtDirectAttachmentDir.ZControlId = 0
        Me.txtDirectAttachmentDir.ZDataType = Nothing
        Me.txtDirectAttachmentDir.ZIsKey = False
        Me.txtDirectAttachmentDir.ZNotesMiscKey = False
        Me.txtDirectAttachmentDir.ZScreenPartId = 0
        Me.txtDirectAttachmentDir.ZTableName = Nothing
        '
        'SwLabel82
        '
        Me.SwLabel82.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel82.ForeColor = System.Drawing.Color.RoyalBlue
        Me.SwLabel82.Location = New System.Drawing.Point(6, 13)
        Me.SwLabel82.Name = "SwLabel82"
        Me.SwLabel82.Size = New System.Drawing.Size(168, 23)
        Me.SwLabel82.TabIndex = 35
        Me.SwLabel82.Text = "Direct E-Mail"
        Me.SwLabel82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel82.ZControlId = 0
        '
        'txtDirectPassword
        '
        Me.txtDirectPassword.EnableSpellChecking = False
        Me.txtDirectPassword.Location = New System.Drawing.Point(165, 103)
        Me.txtDirectPassword.MaxLength = 50
        Me.txtDirectPassword.Name = "txtDirectPassword"
        Me.txtDirectPassword.Size = New System.Drawing.Size(445, 24)
        Me.txtDirectPassword.TabIndex = 32
        Me.txtDirectPassword.Z_Val_FieldReference = Nothing
        Me.txtDirectPassword.Z_Val_MaskEdit = ""
        Me.txtDirectPassword.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDirectPassword.Z_Val_Required = False
        Me.txtDirectPassword.Z_Val_ShowErrorIcon = False
        Me.txtDirectPassword.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDirectPassword.Z_Val_ValidText = Nothing
        Me.txtDirectPassword.ZColumnName = "direct_password"
        Me.txtDirectPassword.ZControlId = 0
        Me.txtDirectPassword.ZDataType = Nothing
        Me.txtDirectPassword.ZIsKey = False
        Me.txtDirectPassword.ZNotesMiscKey = False
        Me.txtDirectPassword.ZScreenPartId = 0
        Me.txtDirectPassword.ZTableName = Nothing
        '
        'SwLabel78
        '
        Me.SwLabel78.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel78.Location = New System.Drawing.Point(6, 103)
        Me.SwLabel78.Name = "SwLabel78"
        Me.SwLabel78.Size = New System.Drawing.Size(120, 24)
        Me.SwLabel78.TabIndex = 31
        Me.SwLabel78.Text = "Password:"
        Me.SwLabel78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel78.ZControlId = 0
        '
        'txtDirectServer
        '
        Me.txtDirectServer.EnableSpellChecking = False
        Me.txtDirectServer.Location = New System.Drawing.Point(165, 135)
        Me.txtDirectServer.MaxLength = 50
        Me.txtDirectServer.Name = "txtDirectServer"
        Me.txtDirectServer.Size = New System.Drawing.Size(445, 24)
        Me.txtDirectServer.TabIndex = 34
        Me.txtDirectServer.Z_Val_FieldReference = Nothing
        Me.txtDirectServer.Z_Val_MaskEdit = ""
        Me.txtDirectServer.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDirectServer.Z_Val_Required = False
        Me.txtDirectServer.Z_Val_ShowErrorIcon = False
        Me.txtDirectServer.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDirectServer.Z_Val_ValidText = Nothing
        Me.txtDirectServer.ZColumnName = "direct_server"
        Me.txtDirectServer.ZControlId = 0
        Me.txtDirectServer.ZDataType = Nothing
        Me.txtDirectServer.ZIsKey = False
        Me.txtDirectServer.ZNotesMiscKey = False
        Me.txtDirectServer.ZScreenPartId = 0
        Me.txtDirectServer.ZTableName = Nothing
        '
        'SwLabel79
        '
        Me.SwLabel79.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel79.Location = New System.Drawing.Point(6, 135)
        Me.SwLabel79.Name = "SwLabel79"
        Me.SwLabel79.Size = New System.Drawing.Size(120, 24)
        Me.SwLabel79.TabIndex = 33
        Me.SwLabel79.Text = "Server:"
        Me.SwLabel79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel79.ZControlId = 0
        '
        'txtDirectUser
        '
        Me.txtDirectUser.EnableSpellChecking = False
        Me.txtDirectUser.Location = New System.Drawing.Point(165, 72)
        Me.txtDirectUser.MaxLength = 70
        Me.txtDirectUser.Name = "txtDirectUser"
        Me.txtDirectUser.Size = New System.Drawing.Size(445, 24)
        Me.txtDirectUser.TabIndex = 28
        Me.txtDirectUser.Z_Val_FieldReference = Nothing
        Me.txtDirectUser.Z_Val_MaskEdit = ""
        Me.txtDirectUser.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDirectUser.Z_Val_Required = False
        Me.txtDirectUser.Z_Val_ShowErrorIcon = False
        Me.txtDirectUser.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDirectUser.Z_Val_ValidText = Nothing
        Me.txtDirectUser.ZColumnName = "direct_user"
        Me.txtDirectUser.ZControlId = 0
        Me.txtDirectUser.ZDataType = Nothing
        Me.txtDirectUser.ZIsKey = False
        Me.txtDirectUser.ZNotesMiscKey = False
        Me.txtDirectUser.ZScreenPartId = 0
        Me.txtDirectUser.ZTableName = Nothing
        '
        'SwLabel80
        '
        Me.SwLabel80.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel80.Location = New System.Drawing.Point(6, 72)
        Me.SwLabel80.Name = "SwLabel80"
        Me.SwLabel80.Size = New System.Drawing.Size(120, 24)
        Me.SwLabel80.TabIndex = 27
        Me.SwLabel80.Text = "User:"
        Me.SwLabel80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel80.ZControlId = 0
        '
        'SwLabel81
        '
        Me.SwLabel81.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel81.Location = New System.Drawing.Point(6, 39)
        Me.SwLabel81.Name = "SwLabel81"
        Me.SwLabel81.Size = New System.Drawing.Size(153, 24)
        Me.SwLabel81.TabIndex = 29
        Me.SwLabel81.Text = "Attachment Location:"
        Me.SwLabel81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel81.ZControlId = 0
        '
        'SwCheckBox4
        '
        Me.SwCheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox4.Location = New System.Drawing.Point(11, 344)
        Me.SwCheckBox4.Name = "SwCheckBox4"
        Me.SwCheckBox4.Size = New System.Drawing.Size(661, 24)
        Me.SwCheckBox4.TabIndex = 95
        Me.SwCheckBox4.Text = "Enable Prescriptions"
        Me.SwCheckBox4.UseVisualStyleBackColor = False
        Me.SwCheckBox4.ZCheckedColor = 0
        Me.SwCheckBox4.ZColumnName = "rcopia_enable_prescriptions"
        Me.SwCheckBox4.ZControlId = 0
        Me.SwCheckBox4.ZDatabaseValue = Nothing
        Me.SwCheckBox4.ZIsKey = False
        Me.SwCheckBox4.ZSaveValue = "Y"
        Me.SwCheckBox4.ZTableName = Nothing
        '
        'MUSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(818, 480)
        Me.Controls.Add(Me.SwTabControl1)
        Me.Name = "MUSetup"
        Me.Text = "Meaningful Use Setup"
        Me.ZScreenId = 535
        Me.ZTableName = "MU_Setup"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwTabControl1, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SwTabControl1.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.tpGlobal.ResumeLayout(False)
        Me.tpGlobal.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tpGlobal2.ResumeLayout(False)
        Me.tpGlobal2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.tabHealthVault.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
