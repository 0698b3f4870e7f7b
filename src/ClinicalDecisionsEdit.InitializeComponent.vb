Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.swColorPicker
Imports C1.Win.C1FlexGrid

Partial Public Class ClinicalDecisionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ClinicalDecisionsEdit))
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.lvPatientList = New Melralin.Solutions.swWindowControls.swListView
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel14 = New Melralin.Solutions.swWindowControls.swLabel
        Me.rbAll = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwGroupBox4 = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.SwLabel16 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwGroupBox3 = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.lblSelectedCodes = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.gbCriteria = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.SwLabel12 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel13 = New Melralin.Solutions.swWindowControls.swLabel
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwGroupBox2 = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.SwGroupBox1 = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.tbPatientReminders = New Melralin.Solutions.swWindowControls.swTabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblFreq = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtFreqCount = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblDash = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbFreqPeriod = New Melralin.Solutions.swWindowControls.swComboBox
        Me.txtRuleType = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwGroupBox6 = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.dtpFromDate = New Melralin.Solutions.swWindowControls.swDateTimePicker
        Me.dtpToDate = New Melralin.Solutions.swWindowControls.swDateTimePicker
        Me.cbIncludeDate = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.lblTo = New Melralin.Solutions.swWindowControls.swLabel
        Me.lblFrom = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel24 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel23 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtName = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel25 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwGroupBox5 = New Melralin.Solutions.swWindowControls.swGroupBox
        Me.txtDecisionId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel15 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel17 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtAgeEnd = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel18 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel19 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtAgeBegin = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel20 = New Melralin.Solutions.swWindowControls.swLabel
        Me.lblAnd = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbAgeSearchType = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwRadioButton1 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbMale = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbFemale = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.cmbRace = New Melralin.Solutions.swWindowControls.swComboBox
        Me.cmbEthnicity = New Melralin.Solutions.swWindowControls.swComboBox
        Me.cmbLanguage = New Melralin.Solutions.swWindowControls.swComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.pbRemoveMedication = New Melralin.Solutions.swWindowControls.swButton
        Me.pbAddMedication = New Melralin.Solutions.swWindowControls.swButton
        Me.lvMedications = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.cmbMedications = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel34 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel21 = New Melralin.Solutions.swWindowControls.swLabel
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.fgQueryCodes = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.fgAvailableCodes = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.SwLabel26 = New Melralin.Solutions.swWindowControls.swLabel
        Me.btnAdd = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.SwLabel30 = New Melralin.Solutions.swWindowControls.swLabel
        Me.btnRemove = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.SwLabel27 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtContains = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel28 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel29 = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbCategories = New Melralin.Solutions.swWindowControls.swComboBox
        Me.txtIcdCode = New Melralin.Solutions.swWindowControls.swTextBox
        Me.AllergyTab = New System.Windows.Forms.TabPage
        Me.pbRemoveAllergy = New Melralin.Solutions.swWindowControls.swButton
        Me.pbAddAllergy = New Melralin.Solutions.swWindowControls.swButton
        Me.lvAllergyList = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.cmbMedAllergy = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel35 = New Melralin.Solutions.swWindowControls.swLabel
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.pbRemove = New Melralin.Solutions.swWindowControls.swButton
        Me.pbAdd = New Melralin.Solutions.swWindowControls.swButton
        Me.SwLabel31 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtResultValue = New Melralin.Solutions.swWindowControls.swTextBox
        Me.cmbLogicalValueExpression = New Melralin.Solutions.swWindowControls.swComboBox
        Me.rbOr = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbAnd = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.lvLabResultSearch = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.SwLabel32 = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbTestName = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel33 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPatientReminders.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SwGroupBox6.SuspendLayout()
        Me.SwGroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.fgQueryCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgAvailableCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AllergyTab.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 564)
        '
        'swButtonClose
        '
        Me.swButtonClose.Location = New System.Drawing.Point(8, 96)
        Me.swButtonClose.Name = "swButtonClose"
        Me.swButtonClose.Size = New System.Drawing.Size(64, 77)
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Phone Number"
        Me.ColumnHeader12.Width = 190
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Address"
        Me.ColumnHeader1.Width = 212
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Sex"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Date of birth"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "First Name"
        Me.ColumnHeader3.Width = 119
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Last Name"
        Me.ColumnHeader2.Width = 172
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "PatientId"
        Me.ColumnHeader5.Width = 0
        '
        'lvPatientList
        '
        Me.lvPatientList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPatientList.FullRowSelect = True
        Me.lvPatientList.GridLines = True
        Me.lvPatientList.HideSelection = False
        Me.lvPatientList.Location = New System.Drawing.Point(0, 0)
        Me.lvPatientList.MultiSelect = False
        Me.lvPatientList.Name = "lvPatientList"
        Me.lvPatientList.Size = New System.Drawing.Size(1243, 701)
        Me.lvPatientList.TabIndex = 8
        Me.lvPatientList.View = System.Windows.Forms.View.Details
        Me.lvPatientList.ZAllowDelete = False
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(11, 282)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(112, 31)
        Me.SwLabel4.TabIndex = 58
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(11, 220)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(101, 30)
        Me.SwLabel3.TabIndex = 57
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(11, 157)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(67, 30)
        Me.SwLabel2.TabIndex = 56
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(11, 94)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(67, 30)
        Me.SwLabel1.TabIndex = 55
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel14
        '
        Me.SwLabel14.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel14.Location = New System.Drawing.Point(11, 42)
        Me.SwLabel14.Name = "SwLabel14"
        Me.SwLabel14.Size = New System.Drawing.Size(79, 30)
        Me.SwLabel14.TabIndex = 54
        Me.SwLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbAll
        '
        Me.rbAll.BackColor = System.Drawing.Color.Transparent
        Me.rbAll.Location = New System.Drawing.Point(403, 42)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(67, 31)
        Me.rbAll.TabIndex = 64
        Me.rbAll.Text = "All"
        Me.rbAll.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.rbAll.ZColumnName = Nothing
        Me.rbAll.ZControlId = 0
        Me.rbAll.ZDatabaseValue = Nothing
        Me.rbAll.ZFamily = 0
        Me.rbAll.ZIsKey = False
        Me.rbAll.ZSaveValue = Nothing
        Me.rbAll.ZTableName = Nothing
        '
        'SwGroupBox4
        '
        Me.SwGroupBox4.Location = New System.Drawing.Point(22, 73)
        Me.SwGroupBox4.Name = "SwGroupBox4"
        Me.SwGroupBox4.Size = New System.Drawing.Size(661, 335)
        Me.SwGroupBox4.TabIndex = 78
        Me.SwGroupBox4.TabStop = False
        '
        'SwLabel16
        '
        Me.SwLabel16.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel16.Location = New System.Drawing.Point(34, 429)
        Me.SwLabel16.Name = "SwLabel16"
        Me.SwLabel16.Size = New System.Drawing.Size(459, 51)
        Me.SwLabel16.TabIndex = 77
        Me.SwLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwGroupBox3
        '
        Me.SwGroupBox3.Location = New System.Drawing.Point(22, 481)
        Me.SwGroupBox3.Name = "SwGroupBox3"
        Me.SwGroupBox3.Size = New System.Drawing.Size(661, 209)
        Me.SwGroupBox3.TabIndex = 76
        Me.SwGroupBox3.TabStop = False
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(34, 10)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(638, 51)
        Me.SwLabel5.TabIndex = 66
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSelectedCodes
        '
        Me.lblSelectedCodes.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectedCodes.Location = New System.Drawing.Point(661, 209)
        Me.lblSelectedCodes.Name = "lblSelectedCodes"
        Me.lblSelectedCodes.Size = New System.Drawing.Size(459, 21)
        Me.lblSelectedCodes.TabIndex = 37
        Me.lblSelectedCodes.Text = "Selected Codes"
        Me.lblSelectedCodes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(0, 146)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(123, 32)
        Me.SwLabel9.TabIndex = 4
        Me.SwLabel9.Text = "ICD Code:"
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(0, 94)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(123, 32)
        Me.SwLabel10.TabIndex = 2
        Me.SwLabel10.Text = "Contains:"
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(0, 42)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(123, 31)
        Me.SwLabel11.TabIndex = 0
        Me.SwLabel11.Text = "Category:"
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbCriteria
        '
        Me.gbCriteria.Location = New System.Drawing.Point(0, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(1243, 189)
        Me.gbCriteria.TabIndex = 36
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "Condition"
        '
        'SwLabel12
        '
        Me.SwLabel12.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel12.Location = New System.Drawing.Point(0, 209)
        Me.SwLabel12.Name = "SwLabel12"
        Me.SwLabel12.Size = New System.Drawing.Size(168, 21)
        Me.SwLabel12.TabIndex = 34
        Me.SwLabel12.Text = "Available Codes:"
        Me.SwLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel13
        '
        Me.SwLabel13.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel13.Location = New System.Drawing.Point(34, 73)
        Me.SwLabel13.Name = "SwLabel13"
        Me.SwLabel13.Size = New System.Drawing.Size(100, 30)
        Me.SwLabel13.TabIndex = 76
        Me.SwLabel13.Text = "Measure:"
        Me.SwLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Value"
        Me.ColumnHeader14.Width = 250
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Name"
        Me.ColumnHeader13.Width = 258
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(34, 115)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(78, 30)
        Me.SwLabel8.TabIndex = 59
        Me.SwLabel8.Text = "Value:"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(34, 31)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(78, 30)
        Me.SwLabel7.TabIndex = 58
        Me.SwLabel7.Text = "Name:"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwGroupBox2
        '
        Me.SwGroupBox2.Location = New System.Drawing.Point(0, 146)
        Me.SwGroupBox2.Name = "SwGroupBox2"
        Me.SwGroupBox2.Size = New System.Drawing.Size(1243, 555)
        Me.SwGroupBox2.TabIndex = 71
        Me.SwGroupBox2.TabStop = False
        Me.SwGroupBox2.Text = "Lab Results"
        '
        'SwGroupBox1
        '
        Me.SwGroupBox1.Location = New System.Drawing.Point(0, 73)
        Me.SwGroupBox1.Name = "SwGroupBox1"
        Me.SwGroupBox1.Size = New System.Drawing.Size(1243, 73)
        Me.SwGroupBox1.TabIndex = 70
        Me.SwGroupBox1.TabStop = False
        Me.SwGroupBox1.Text = "Medications"
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(34, 10)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(672, 51)
        Me.SwLabel6.TabIndex = 67
        Me.SwLabel6.Text = "Choose medications and lab results to be added to the search criteria:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPatientReminders
        '
        Me.tbPatientReminders.Controls.Add(Me.TabPage2)
        Me.tbPatientReminders.Controls.Add(Me.TabPage3)
        Me.tbPatientReminders.Controls.Add(Me.TabPage4)
        Me.tbPatientReminders.Controls.Add(Me.AllergyTab)
        Me.tbPatientReminders.Controls.Add(Me.TabPage5)
        Me.tbPatientReminders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPatientReminders.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tbPatientReminders.Location = New System.Drawing.Point(80, 0)
        Me.tbPatientReminders.Name = "tbPatientReminders"
        Me.tbPatientReminders.SelectedIndex = 0
        Me.tbPatientReminders.Size = New System.Drawing.Size(898, 564)
        Me.tbPatientReminders.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblFreq)
        Me.TabPage2.Controls.Add(Me.txtFreqCount)
        Me.TabPage2.Controls.Add(Me.lblDash)
        Me.TabPage2.Controls.Add(Me.cmbFreqPeriod)
        Me.TabPage2.Controls.Add(Me.txtRuleType)
        Me.TabPage2.Controls.Add(Me.SwGroupBox6)
        Me.TabPage2.Controls.Add(Me.cmbStatus)
        Me.TabPage2.Controls.Add(Me.SwLabel24)
        Me.TabPage2.Controls.Add(Me.SwLabel23)
        Me.TabPage2.Controls.Add(Me.SwLabel22)
        Me.TabPage2.Controls.Add(Me.txtName)
        Me.TabPage2.Controls.Add(Me.txtDescription)
        Me.TabPage2.Controls.Add(Me.SwLabel25)
        Me.TabPage2.Controls.Add(Me.SwGroupBox5)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(890, 533)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "General"
        Me.TabPage2.Visible = False
        '
        'lblFreq
        '
        Me.lblFreq.BackColor = System.Drawing.Color.Transparent
        Me.lblFreq.Location = New System.Drawing.Point(32, 232)
        Me.lblFreq.Name = "lblFreq"
        Me.lblFreq.Size = New System.Drawing.Size(88, 23)
        Me.lblFreq.TabIndex = 105
        Me.lblFreq.Text = "Frequency:"
        Me.lblFreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFreq.Visible = False
        '
        'txtFreqCount
        '
        Me.txtFreqCount.Location = New System.Drawing.Point(128, 232)
        Me.txtFreqCount.MaxLength = 3
        Me.txtFreqCount.Name = "txtFreqCount"
        Me.txtFreqCount.Size = New System.Drawing.Size(32, 24)
        Me.txtFreqCount.TabIndex = 104
        Me.txtFreqCount.Text = ""
        Me.txtFreqCount.Visible = False
        Me.txtFreqCount.Z_Val_FieldReference = Nothing
        Me.txtFreqCount.Z_Val_MaskEdit = ""
        Me.txtFreqCount.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFreqCount.Z_Val_Required = False
        Me.txtFreqCount.Z_Val_ShowErrorIcon = False
        Me.txtFreqCount.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtFreqCount.Z_Val_ValidText = Nothing
        Me.txtFreqCount.ZColumnName = "freq_count"
        Me.txtFreqCount.ZControlId = 0
        Me.txtFreqCount.ZDataType = "Number"
        Me.txtFreqCount.ZIsKey = False
        Me.txtFreqCount.ZNotesMiscKey = False
        Me.txtFreqCount.ZScreenPartId = 0
        Me.txtFreqCount.ZTableName = Nothing
        '
        'lblDash
        '
        Me.lblDash.BackColor = System.Drawing.Color.Transparent
        Me.lblDash.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDash.Location = New System.Drawing.Point(160, 232)
        Me.lblDash.Name = "lblDash"
        Me.lblDash.Size = New System.Drawing.Size(8, 23)
        Me.lblDash.TabIndex = 103
        Me.lblDash.Text = "-"
        Me.lblDash.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDash.Visible = False
        '
        'cmbFreqPeriod
        '
        Me.cmbFreqPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreqPeriod.Location = New System.Drawing.Point(168, 232)
        Me.cmbFreqPeriod.MaxLength = 8
        Me.cmbFreqPeriod.Name = "cmbFreqPeriod"
        Me.cmbFreqPeriod.Size = New System.Drawing.Size(88, 26)
        Me.cmbFreqPeriod.TabIndex = 102
        Me.cmbFreqPeriod.Visible = False
        Me.cmbFreqPeriod.ZColumnName = "freq_period"
        Me.cmbFreqPeriod.ZComboBoxId = -43
        Me.cmbFreqPeriod.ZControlId = 0
        Me.cmbFreqPeriod.ZDataType = ""
        Me.cmbFreqPeriod.ZIsKey = False
        Me.cmbFreqPeriod.ZTableName = Nothing
        '
        'txtRuleType
        '
        Me.txtRuleType.BackColor = System.Drawing.SystemColors.Window
        Me.txtRuleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRuleType.Location = New System.Drawing.Point(752, 168)
        Me.txtRuleType.MaxLength = 50
        Me.txtRuleType.Name = "txtRuleType"
        Me.txtRuleType.Size = New System.Drawing.Size(39, 24)
        Me.txtRuleType.TabIndex = 101
        Me.txtRuleType.Text = ""
        Me.txtRuleType.Visible = False
        Me.txtRuleType.Z_Val_FieldReference = Nothing
        Me.txtRuleType.Z_Val_MaskEdit = ""
        Me.txtRuleType.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtRuleType.Z_Val_Required = False
        Me.txtRuleType.Z_Val_ShowErrorIcon = False
        Me.txtRuleType.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtRuleType.Z_Val_ValidText = Nothing
        Me.txtRuleType.ZColumnName = "rule_type"
        Me.txtRuleType.ZControlId = 0
        Me.txtRuleType.ZDataType = Nothing
        Me.txtRuleType.ZIsKey = False
        Me.txtRuleType.ZNotesMiscKey = False
        Me.txtRuleType.ZScreenPartId = 0
        Me.txtRuleType.ZTableName = ""
        '
        'SwGroupBox6
        '
        Me.SwGroupBox6.Controls.Add(Me.dtpFromDate)
        Me.SwGroupBox6.Controls.Add(Me.dtpToDate)
        Me.SwGroupBox6.Controls.Add(Me.cbIncludeDate)
        Me.SwGroupBox6.Controls.Add(Me.lblTo)
        Me.SwGroupBox6.Controls.Add(Me.lblFrom)
        Me.SwGroupBox6.Location = New System.Drawing.Point(8, 304)
        Me.SwGroupBox6.Name = "SwGroupBox6"
        Me.SwGroupBox6.Size = New System.Drawing.Size(424, 224)
        Me.SwGroupBox6.TabIndex = 100
        Me.SwGroupBox6.TabStop = False
        Me.SwGroupBox6.Text = "Date Range"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Enabled = False
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(120, 72)
        Me.dtpFromDate.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(128, 24)
        Me.dtpFromDate.TabIndex = 78
        Me.dtpFromDate.ZColumnName = "from_date"
        Me.dtpFromDate.ZControlId = 0
        Me.dtpFromDate.ZIsKey = False
        Me.dtpFromDate.ZTableName = Nothing
        '
        'dtpToDate
        '
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Enabled = False
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(120, 112)
        Me.dtpToDate.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(128, 24)
        Me.dtpToDate.TabIndex = 77
        Me.dtpToDate.ZColumnName = "to_date"
        Me.dtpToDate.ZControlId = 0
        Me.dtpToDate.ZIsKey = False
        Me.dtpToDate.ZTableName = Nothing
        '
        'cbIncludeDate
        '
        Me.cbIncludeDate.BackColor = System.Drawing.Color.Transparent
        Me.cbIncludeDate.Location = New System.Drawing.Point(24, 32)
        Me.cbIncludeDate.Name = "cbIncludeDate"
        Me.cbIncludeDate.Size = New System.Drawing.Size(272, 24)
        Me.cbIncludeDate.TabIndex = 76
        Me.cbIncludeDate.Text = "Include date range in search criteria"
        Me.cbIncludeDate.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.cbIncludeDate.ZColumnName = "include_dates"
        Me.cbIncludeDate.ZControlId = 0
        Me.cbIncludeDate.ZDatabaseValue = Nothing
        Me.cbIncludeDate.ZIsKey = False
        Me.cbIncludeDate.ZSaveValue = "Y"
        Me.cbIncludeDate.ZTableName = Nothing
        '
        'lblTo
        '
        Me.lblTo.BackColor = System.Drawing.Color.Transparent
        Me.lblTo.Enabled = False
        Me.lblTo.Location = New System.Drawing.Point(32, 112)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(40, 24)
        Me.lblTo.TabIndex = 72
        Me.lblTo.Text = "To:"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFrom
        '
        Me.lblFrom.BackColor = System.Drawing.Color.Transparent
        Me.lblFrom.Enabled = False
        Me.lblFrom.Location = New System.Drawing.Point(32, 72)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(56, 24)
        Me.lblFrom.TabIndex = 73
        Me.lblFrom.Text = "From:"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(128, 264)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(128, 26)
        Me.cmbStatus.TabIndex = 98
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'SwLabel24
        '
        Me.SwLabel24.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel24.Location = New System.Drawing.Point(32, 264)
        Me.SwLabel24.Name = "SwLabel24"
        Me.SwLabel24.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel24.TabIndex = 97
        Me.SwLabel24.Text = "Status:"
        Me.SwLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel23
        '
        Me.SwLabel23.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel23.Location = New System.Drawing.Point(32, 88)
        Me.SwLabel23.Name = "SwLabel23"
        Me.SwLabel23.Size = New System.Drawing.Size(88, 40)
        Me.SwLabel23.TabIndex = 96
        Me.SwLabel23.Text = "Care Suggestion:"
        Me.SwLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel22.Location = New System.Drawing.Point(32, 56)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel22.TabIndex = 95
        Me.SwLabel22.Text = "Rule Name:"
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(128, 56)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(488, 24)
        Me.txtName.TabIndex = 94
        Me.txtName.Text = ""
        Me.txtName.Z_Val_FieldReference = Nothing
        Me.txtName.Z_Val_MaskEdit = ""
        Me.txtName.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtName.Z_Val_Required = False
        Me.txtName.Z_Val_ShowErrorIcon = False
        Me.txtName.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtName.Z_Val_ValidText = Nothing
        Me.txtName.ZColumnName = "name"
        Me.txtName.ZControlId = 0
        Me.txtName.ZDataType = Nothing
        Me.txtName.ZIsKey = False
        Me.txtName.ZNotesMiscKey = False
        Me.txtName.ZScreenPartId = 0
        Me.txtName.ZTableName = ""
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(128, 96)
        Me.txtDescription.MaxLength = 2000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(488, 128)
        Me.txtDescription.TabIndex = 93
        Me.txtDescription.Text = ""
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'SwLabel25
        '
        Me.SwLabel25.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel25.Location = New System.Drawing.Point(16, 8)
        Me.SwLabel25.Name = "SwLabel25"
        Me.SwLabel25.Size = New System.Drawing.Size(848, 32)
        Me.SwLabel25.TabIndex = 92
        Me.SwLabel25.Text = "Create a rule name and description text. Then proceed to choosing the gender, age" & _
        ", and other demographic features to be added to the criteria:"
        Me.SwLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwGroupBox5
        '
        Me.SwGroupBox5.Controls.Add(Me.txtDecisionId)
        Me.SwGroupBox5.Controls.Add(Me.SwLabel15)
        Me.SwGroupBox5.Controls.Add(Me.SwLabel17)
        Me.SwGroupBox5.Controls.Add(Me.txtAgeEnd)
        Me.SwGroupBox5.Controls.Add(Me.SwLabel18)
        Me.SwGroupBox5.Controls.Add(Me.SwLabel19)
        Me.SwGroupBox5.Controls.Add(Me.txtAgeBegin)
        Me.SwGroupBox5.Controls.Add(Me.SwLabel20)
        Me.SwGroupBox5.Controls.Add(Me.lblAnd)
        Me.SwGroupBox5.Controls.Add(Me.cmbAgeSearchType)
        Me.SwGroupBox5.Controls.Add(Me.SwRadioButton1)
        Me.SwGroupBox5.Controls.Add(Me.rbMale)
        Me.SwGroupBox5.Controls.Add(Me.rbFemale)
        Me.SwGroupBox5.Controls.Add(Me.cmbRace)
        Me.SwGroupBox5.Controls.Add(Me.cmbEthnicity)
        Me.SwGroupBox5.Controls.Add(Me.cmbLanguage)
        Me.SwGroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwGroupBox5.Location = New System.Drawing.Point(432, 304)
        Me.SwGroupBox5.Name = "SwGroupBox5"
        Me.SwGroupBox5.Size = New System.Drawing.Size(456, 224)
        Me.SwGroupBox5.TabIndex = 78
        Me.SwGroupBox5.TabStop = False
        Me.SwGroupBox5.Text = "Demographics"
        '
        'txtDecisionId
        '
        Me.txtDecisionId.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDecisionId.Location = New System.Drawing.Point(808, 24)
        Me.txtDecisionId.MaxLength = 3
        Me.txtDecisionId.Name = "txtDecisionId"
        Me.txtDecisionId.Size = New System.Drawing.Size(40, 24)
        Me.txtDecisionId.TabIndex = 72
        Me.txtDecisionId.Text = ""
        Me.txtDecisionId.Visible = False
        Me.txtDecisionId.Z_Val_FieldReference = Nothing
        Me.txtDecisionId.Z_Val_MaskEdit = ""
        Me.txtDecisionId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDecisionId.Z_Val_Required = False
        Me.txtDecisionId.Z_Val_ShowErrorIcon = False
        Me.txtDecisionId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDecisionId.Z_Val_ValidText = ""
        Me.txtDecisionId.ZColumnName = "decision_id"
        Me.txtDecisionId.ZControlId = 0
        Me.txtDecisionId.ZDataType = "Number"
        Me.txtDecisionId.ZIsKey = True
        Me.txtDecisionId.ZNotesMiscKey = False
        Me.txtDecisionId.ZScreenPartId = 0
        Me.txtDecisionId.ZTableName = Nothing
        '
        'SwLabel15
        '
        Me.SwLabel15.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel15.Location = New System.Drawing.Point(24, 192)
        Me.SwLabel15.Name = "SwLabel15"
        Me.SwLabel15.Size = New System.Drawing.Size(80, 23)
        Me.SwLabel15.TabIndex = 58
        Me.SwLabel15.Text = "Langauge:"
        Me.SwLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel17
        '
        Me.SwLabel17.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel17.Location = New System.Drawing.Point(24, 152)
        Me.SwLabel17.Name = "SwLabel17"
        Me.SwLabel17.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel17.TabIndex = 57
        Me.SwLabel17.Text = "Ethnicity:"
        Me.SwLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAgeEnd
        '
        Me.txtAgeEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgeEnd.Location = New System.Drawing.Point(408, 72)
        Me.txtAgeEnd.MaxLength = 3
        Me.txtAgeEnd.Name = "txtAgeEnd"
        Me.txtAgeEnd.Size = New System.Drawing.Size(40, 24)
        Me.txtAgeEnd.TabIndex = 71
        Me.txtAgeEnd.Text = ""
        Me.txtAgeEnd.Visible = False
        Me.txtAgeEnd.Z_Val_FieldReference = Nothing
        Me.txtAgeEnd.Z_Val_MaskEdit = ""
        Me.txtAgeEnd.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtAgeEnd.Z_Val_Required = False
        Me.txtAgeEnd.Z_Val_ShowErrorIcon = False
        Me.txtAgeEnd.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.[Integer]
        Me.txtAgeEnd.Z_Val_ValidText = Nothing
        Me.txtAgeEnd.ZColumnName = "age_end"
        Me.txtAgeEnd.ZControlId = 0
        Me.txtAgeEnd.ZDataType = Nothing
        Me.txtAgeEnd.ZIsKey = False
        Me.txtAgeEnd.ZNotesMiscKey = False
        Me.txtAgeEnd.ZScreenPartId = 0
        Me.txtAgeEnd.ZTableName = Nothing
        '
        'SwLabel18
        '
        Me.SwLabel18.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel18.Location = New System.Drawing.Point(24, 112)
        Me.SwLabel18.Name = "SwLabel18"
        Me.SwLabel18.Size = New System.Drawing.Size(48, 23)
        Me.SwLabel18.TabIndex = 56
        Me.SwLabel18.Text = "Race:"
        Me.SwLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel19
        '
        Me.SwLabel19.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel19.Location = New System.Drawing.Point(24, 72)
        Me.SwLabel19.Name = "SwLabel19"
        Me.SwLabel19.Size = New System.Drawing.Size(48, 23)
        Me.SwLabel19.TabIndex = 55
        Me.SwLabel19.Text = "Age:"
        Me.SwLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAgeBegin
        '
        Me.txtAgeBegin.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgeBegin.Location = New System.Drawing.Point(336, 72)
        Me.txtAgeBegin.MaxLength = 3
        Me.txtAgeBegin.Name = "txtAgeBegin"
        Me.txtAgeBegin.Size = New System.Drawing.Size(40, 24)
        Me.txtAgeBegin.TabIndex = 70
        Me.txtAgeBegin.Text = ""
        Me.txtAgeBegin.Z_Val_FieldReference = Nothing
        Me.txtAgeBegin.Z_Val_MaskEdit = ""
        Me.txtAgeBegin.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtAgeBegin.Z_Val_Required = False
        Me.txtAgeBegin.Z_Val_ShowErrorIcon = False
        Me.txtAgeBegin.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.[Integer]
        Me.txtAgeBegin.Z_Val_ValidText = Nothing
        Me.txtAgeBegin.ZColumnName = "age_begin"
        Me.txtAgeBegin.ZControlId = 0
        Me.txtAgeBegin.ZDataType = Nothing
        Me.txtAgeBegin.ZIsKey = False
        Me.txtAgeBegin.ZNotesMiscKey = False
        Me.txtAgeBegin.ZScreenPartId = 0
        Me.txtAgeBegin.ZTableName = Nothing
        '
        'SwLabel20
        '
        Me.SwLabel20.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel20.Location = New System.Drawing.Point(24, 32)
        Me.SwLabel20.Name = "SwLabel20"
        Me.SwLabel20.Size = New System.Drawing.Size(56, 23)
        Me.SwLabel20.TabIndex = 54
        Me.SwLabel20.Text = "Sex:"
        Me.SwLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAnd
        '
        Me.lblAnd.BackColor = System.Drawing.Color.Transparent
        Me.lblAnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnd.Location = New System.Drawing.Point(376, 72)
        Me.lblAnd.Name = "lblAnd"
        Me.lblAnd.Size = New System.Drawing.Size(32, 23)
        Me.lblAnd.TabIndex = 69
        Me.lblAnd.Text = "and"
        Me.lblAnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAnd.Visible = False
        '
        'cmbAgeSearchType
        '
        Me.cmbAgeSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAgeSearchType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAgeSearchType.ItemHeight = 18
        Me.cmbAgeSearchType.Items.AddRange(New Object() {"Between", "Greater than or equal to", "Less than or equal to", "Equal to"})
        Me.cmbAgeSearchType.Location = New System.Drawing.Point(120, 72)
        Me.cmbAgeSearchType.Name = "cmbAgeSearchType"
        Me.cmbAgeSearchType.Size = New System.Drawing.Size(184, 26)
        Me.cmbAgeSearchType.TabIndex = 67
        Me.cmbAgeSearchType.ZColumnName = "age_condition"
        Me.cmbAgeSearchType.ZComboBoxId = -46
        Me.cmbAgeSearchType.ZControlId = 0
        Me.cmbAgeSearchType.ZDataType = Nothing
        Me.cmbAgeSearchType.ZIsKey = False
        Me.cmbAgeSearchType.ZTableName = Nothing
        '
        'SwRadioButton1
        '
        Me.SwRadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.SwRadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwRadioButton1.Location = New System.Drawing.Point(280, 32)
        Me.SwRadioButton1.Name = "SwRadioButton1"
        Me.SwRadioButton1.Size = New System.Drawing.Size(48, 24)
        Me.SwRadioButton1.TabIndex = 64
        Me.SwRadioButton1.Text = "All"
        Me.SwRadioButton1.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.SwRadioButton1.ZColumnName = "sex"
        Me.SwRadioButton1.ZControlId = 0
        Me.SwRadioButton1.ZDatabaseValue = Nothing
        Me.SwRadioButton1.ZFamily = 0
        Me.SwRadioButton1.ZIsKey = False
        Me.SwRadioButton1.ZSaveValue = Nothing
        Me.SwRadioButton1.ZTableName = Nothing
        '
        'rbMale
        '
        Me.rbMale.BackColor = System.Drawing.Color.Transparent
        Me.rbMale.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMale.Location = New System.Drawing.Point(120, 32)
        Me.rbMale.Name = "rbMale"
        Me.rbMale.Size = New System.Drawing.Size(64, 24)
        Me.rbMale.TabIndex = 63
        Me.rbMale.Text = "Male"
        Me.rbMale.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.rbMale.ZColumnName = "sex"
        Me.rbMale.ZControlId = 0
        Me.rbMale.ZDatabaseValue = Nothing
        Me.rbMale.ZFamily = 1
        Me.rbMale.ZIsKey = False
        Me.rbMale.ZSaveValue = Nothing
        Me.rbMale.ZTableName = ""
        '
        'rbFemale
        '
        Me.rbFemale.BackColor = System.Drawing.Color.Transparent
        Me.rbFemale.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFemale.Location = New System.Drawing.Point(192, 32)
        Me.rbFemale.Name = "rbFemale"
        Me.rbFemale.Size = New System.Drawing.Size(80, 24)
        Me.rbFemale.TabIndex = 62
        Me.rbFemale.Text = "Female"
        Me.rbFemale.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.rbFemale.ZColumnName = "sex"
        Me.rbFemale.ZControlId = 0
        Me.rbFemale.ZDatabaseValue = Nothing
        Me.rbFemale.ZFamily = 0
        Me.rbFemale.ZIsKey = False
        Me.rbFemale.ZSaveValue = Nothing
        Me.rbFemale.ZTableName = Nothing
        '
        'cmbRace
        '
        Me.cmbRace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRace.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRace.ItemHeight = 18
        Me.cmbRace.Location = New System.Drawing.Point(120, 112)
        Me.cmbRace.Name = "cmbRace"
        Me.cmbRace.Size = New System.Drawing.Size(184, 26)
        Me.cmbRace.TabIndex = 61
        Me.cmbRace.ZColumnName = "race"
        Me.cmbRace.ZComboBoxId = -9
        Me.cmbRace.ZControlId = 0
        Me.cmbRace.ZDataType = Nothing
        Me.cmbRace.ZIsKey = False
        Me.cmbRace.ZTableName = Nothing
        '
        'cmbEthnicity
        '
        Me.cmbEthnicity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEthnicity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEthnicity.ItemHeight = 18
        Me.cmbEthnicity.Location = New System.Drawing.Point(120, 152)
        Me.cmbEthnicity.Name = "cmbEthnicity"
        Me.cmbEthnicity.Size = New System.Drawing.Size(184, 26)
        Me.cmbEthnicity.TabIndex = 60
        Me.cmbEthnicity.ZColumnName = "ethnicity_id"
        Me.cmbEthnicity.ZComboBoxId = 35
        Me.cmbEthnicity.ZControlId = 0
        Me.cmbEthnicity.ZDataType = "Number"
        Me.cmbEthnicity.ZIsKey = False
        Me.cmbEthnicity.ZTableName = Nothing
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanguage.ItemHeight = 18
        Me.cmbLanguage.Location = New System.Drawing.Point(120, 192)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(184, 26)
        Me.cmbLanguage.TabIndex = 59
        Me.cmbLanguage.ZColumnName = "language_id"
        Me.cmbLanguage.ZComboBoxId = 36
        Me.cmbLanguage.ZControlId = 0
        Me.cmbLanguage.ZDataType = "Number"
        Me.cmbLanguage.ZIsKey = False
        Me.cmbLanguage.ZTableName = Nothing
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pbRemoveMedication)
        Me.TabPage4.Controls.Add(Me.pbAddMedication)
        Me.TabPage4.Controls.Add(Me.lvMedications)
        Me.TabPage4.Controls.Add(Me.cmbMedications)
        Me.TabPage4.Controls.Add(Me.SwLabel34)
        Me.TabPage4.Controls.Add(Me.SwLabel21)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(890, 533)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Medications"
        Me.TabPage4.Visible = False
        '
        'pbRemoveMedication
        '
        Me.pbRemoveMedication.Location = New System.Drawing.Point(552, 88)
        Me.pbRemoveMedication.Name = "pbRemoveMedication"
        Me.pbRemoveMedication.TabIndex = 92
        Me.pbRemoveMedication.Text = "Remove"
        '
        'pbAddMedication
        '
        Me.pbAddMedication.Location = New System.Drawing.Point(456, 88)
        Me.pbAddMedication.Name = "pbAddMedication"
        Me.pbAddMedication.TabIndex = 91
        Me.pbAddMedication.Text = "Add"
        '
        'lvMedications
        '
        Me.lvMedications.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8})
        Me.lvMedications.FullRowSelect = True
        Me.lvMedications.GridLines = True
        Me.lvMedications.HideSelection = False
        Me.lvMedications.Location = New System.Drawing.Point(128, 136)
        Me.lvMedications.MultiSelect = False
        Me.lvMedications.Name = "lvMedications"
        Me.lvMedications.Size = New System.Drawing.Size(384, 384)
        Me.lvMedications.TabIndex = 90
        Me.lvMedications.View = System.Windows.Forms.View.Details
        Me.lvMedications.ZAllowDelete = False
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Name"
        Me.ColumnHeader8.Width = 353
        '
        'cmbMedications
        '
        Me.cmbMedications.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMedications.Location = New System.Drawing.Point(128, 88)
        Me.cmbMedications.Name = "cmbMedications"
        Me.cmbMedications.Size = New System.Drawing.Size(296, 26)
        Me.cmbMedications.TabIndex = 76
        Me.cmbMedications.ZColumnName = ""
        Me.cmbMedications.ZComboBoxId = 32
        Me.cmbMedications.ZControlId = 0
        Me.cmbMedications.ZDataType = Nothing
        Me.cmbMedications.ZIsKey = False
        Me.cmbMedications.ZTableName = Nothing
        '
        'SwLabel34
        '
        Me.SwLabel34.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel34.Location = New System.Drawing.Point(16, 24)
        Me.SwLabel34.Name = "SwLabel34"
        Me.SwLabel34.Size = New System.Drawing.Size(488, 32)
        Me.SwLabel34.TabIndex = 67
        Me.SwLabel34.Text = "Choose medications to be added to the search criteria:"
        Me.SwLabel34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel21
        '
        Me.SwLabel21.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel21.Location = New System.Drawing.Point(32, 88)
        Me.SwLabel21.Name = "SwLabel21"
        Me.SwLabel21.Size = New System.Drawing.Size(96, 24)
        Me.SwLabel21.TabIndex = 79
        Me.SwLabel21.Text = "Medication:"
        Me.SwLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.fgQueryCodes)
        Me.TabPage3.Controls.Add(Me.fgAvailableCodes)
        Me.TabPage3.Controls.Add(Me.SwLabel26)
        Me.TabPage3.Controls.Add(Me.btnAdd)
        Me.TabPage3.Controls.Add(Me.SwLabel30)
        Me.TabPage3.Controls.Add(Me.btnRemove)
        Me.TabPage3.Controls.Add(Me.SwLabel27)
        Me.TabPage3.Controls.Add(Me.txtContains)
        Me.TabPage3.Controls.Add(Me.SwLabel28)
        Me.TabPage3.Controls.Add(Me.SwLabel29)
        Me.TabPage3.Controls.Add(Me.cmbCategories)
        Me.TabPage3.Controls.Add(Me.txtIcdCode)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(890, 533)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Condition"
        Me.TabPage3.Visible = False
        '
        'fgQueryCodes
        '
        Me.fgQueryCodes.BackColor = System.Drawing.SystemColors.Window
        Me.fgQueryCodes.ColumnInfo = "3,1,0,0,0,115,Columns:0{Width:0;Caption:""ID"";DataType:System.String;TextAlign:Left" & _
        "Center;}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Width:73;Caption:""Code"";AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:200;Caption:""Descript" & _
        "ion"";AllowEditing:False;DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgQueryCodes.ExtendLastCol = True
        Me.fgQueryCodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgQueryCodes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fgQueryCodes.Location = New System.Drawing.Point(464, 176)
        Me.fgQueryCodes.Name = "fgQueryCodes"
        Me.fgQueryCodes.Rows.Count = 1
        Me.fgQueryCodes.Size = New System.Drawing.Size(424, 352)
        Me.fgQueryCodes.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{Font:Microsoft Sans Serif, 12pt;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal0{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Su" & _
        "btotal1{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal2{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal4{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgQueryCodes.TabIndex = 39
        '
        'fgAvailableCodes
        '
        Me.fgAvailableCodes.BackColor = System.Drawing.SystemColors.Window
        Me.fgAvailableCodes.ColumnInfo = "3,1,0,0,0,115,Columns:0{Width:0;Caption:""ID"";DataType:System.String;TextAlign:Left" & _
        "Center;}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Width:73;Caption:""Code"";AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:200;Caption:""Descript" & _
        "ion"";AllowEditing:False;DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgAvailableCodes.ExtendLastCol = True
        Me.fgAvailableCodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgAvailableCodes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fgAvailableCodes.Location = New System.Drawing.Point(0, 176)
        Me.fgAvailableCodes.Name = "fgAvailableCodes"
        Me.fgAvailableCodes.Rows.Count = 1
        Me.fgAvailableCodes.Size = New System.Drawing.Size(416, 352)
        Me.fgAvailableCodes.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{Font:Microsoft Sans Serif, 12pt;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal0{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Su" & _
        "btotal1{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal2{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal4{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgAvailableCodes.TabIndex = 38
        '
        'SwLabel26
        '
        Me.SwLabel26.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel26.Location = New System.Drawing.Point(472, 160)
        Me.SwLabel26.Name = "SwLabel26"
        Me.SwLabel26.Size = New System.Drawing.Size(328, 16)
        Me.SwLabel26.TabIndex = 37
        Me.SwLabel26.Text = "Selected Codes"
        Me.SwLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAdd
        '
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(424, 344)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 48)
        Me.btnAdd.TabIndex = 40
        '
        'SwLabel30
        '
        Me.SwLabel30.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel30.Location = New System.Drawing.Point(0, 160)
        Me.SwLabel30.Name = "SwLabel30"
        Me.SwLabel30.Size = New System.Drawing.Size(120, 16)
        Me.SwLabel30.TabIndex = 34
        Me.SwLabel30.Text = "Available Codes:"
        Me.SwLabel30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRemove
        '
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.Location = New System.Drawing.Point(424, 288)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(32, 48)
        Me.btnRemove.TabIndex = 35
        '
        'SwLabel27
        '
        Me.SwLabel27.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel27.Location = New System.Drawing.Point(16, 104)
        Me.SwLabel27.Name = "SwLabel27"
        Me.SwLabel27.Size = New System.Drawing.Size(88, 24)
        Me.SwLabel27.TabIndex = 4
        Me.SwLabel27.Text = "ICD Code:"
        Me.SwLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContains
        '
        Me.txtContains.BackColor = System.Drawing.SystemColors.Window
        Me.txtContains.Location = New System.Drawing.Point(120, 64)
        Me.txtContains.MaxLength = 50
        Me.txtContains.Name = "txtContains"
        Me.txtContains.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContains.Size = New System.Drawing.Size(360, 24)
        Me.txtContains.TabIndex = 3
        Me.txtContains.Text = ""
        Me.txtContains.Z_Val_FieldReference = Nothing
        Me.txtContains.Z_Val_MaskEdit = ""
        Me.txtContains.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtContains.Z_Val_Required = False
        Me.txtContains.Z_Val_ShowErrorIcon = False
        Me.txtContains.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtContains.Z_Val_ValidText = Nothing
        Me.txtContains.ZColumnName = ""
        Me.txtContains.ZControlId = 0
        Me.txtContains.ZDataType = Nothing
        Me.txtContains.ZIsKey = False
        Me.txtContains.ZNotesMiscKey = False
        Me.txtContains.ZScreenPartId = 0
        Me.txtContains.ZTableName = Nothing
        '
        'SwLabel28
        '
        Me.SwLabel28.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel28.Location = New System.Drawing.Point(16, 64)
        Me.SwLabel28.Name = "SwLabel28"
        Me.SwLabel28.Size = New System.Drawing.Size(88, 24)
        Me.SwLabel28.TabIndex = 2
        Me.SwLabel28.Text = "Contains:"
        Me.SwLabel28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel29
        '
        Me.SwLabel29.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel29.Location = New System.Drawing.Point(16, 24)
        Me.SwLabel29.Name = "SwLabel29"
        Me.SwLabel29.Size = New System.Drawing.Size(88, 24)
        Me.SwLabel29.TabIndex = 0
        Me.SwLabel29.Text = "Category:"
        Me.SwLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCategories
        '
        Me.cmbCategories.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategories.Location = New System.Drawing.Point(120, 24)
        Me.cmbCategories.Name = "cmbCategories"
        Me.cmbCategories.Size = New System.Drawing.Size(360, 26)
        Me.cmbCategories.TabIndex = 1
        Me.cmbCategories.ZColumnName = Nothing
        Me.cmbCategories.ZComboBoxId = 0
        Me.cmbCategories.ZControlId = 0
        Me.cmbCategories.ZDataType = Nothing
        Me.cmbCategories.ZIsKey = False
        Me.cmbCategories.ZTableName = Nothing
        '
        'txtIcdCode
        '
        Me.txtIcdCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtIcdCode.Location = New System.Drawing.Point(120, 104)
        Me.txtIcdCode.MaxLength = 8
        Me.txtIcdCode.Name = "txtIcdCode"
        Me.txtIcdCode.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIcdCode.Size = New System.Drawing.Size(96, 24)
        Me.txtIcdCode.TabIndex = 5
        Me.txtIcdCode.Text = ""
        Me.txtIcdCode.Z_Val_FieldReference = Nothing
        Me.txtIcdCode.Z_Val_MaskEdit = ""
        Me.txtIcdCode.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtIcdCode.Z_Val_Required = False
        Me.txtIcdCode.Z_Val_ShowErrorIcon = False
        Me.txtIcdCode.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtIcdCode.Z_Val_ValidText = Nothing
        Me.txtIcdCode.ZColumnName = ""
        Me.txtIcdCode.ZControlId = 0
        Me.txtIcdCode.ZDataType = Nothing
        Me.txtIcdCode.ZIsKey = False
        Me.txtIcdCode.ZNotesMiscKey = False
        Me.txtIcdCode.ZScreenPartId = 0
        Me.txtIcdCode.ZTableName = Nothing
        '
        'AllergyTab
        '
        Me.AllergyTab.Controls.Add(Me.pbRemoveAllergy)
        Me.AllergyTab.Controls.Add(Me.pbAddAllergy)
        Me.AllergyTab.Controls.Add(Me.lvAllergyList)
        Me.AllergyTab.Controls.Add(Me.cmbMedAllergy)
        Me.AllergyTab.Controls.Add(Me.SwLabel35)
        Me.AllergyTab.Location = New System.Drawing.Point(4, 27)
        Me.AllergyTab.Name = "AllergyTab"
        Me.AllergyTab.Size = New System.Drawing.Size(890, 533)
        Me.AllergyTab.TabIndex = 5
        Me.AllergyTab.Text = "Allergy"
        '
        'pbRemoveAllergy
        '
        Me.pbRemoveAllergy.Location = New System.Drawing.Point(592, 80)
        Me.pbRemoveAllergy.Name = "pbRemoveAllergy"
        Me.pbRemoveAllergy.TabIndex = 97
        Me.pbRemoveAllergy.Text = "Remove"
        '
        'pbAddAllergy
        '
        Me.pbAddAllergy.Location = New System.Drawing.Point(496, 80)
        Me.pbAddAllergy.Name = "pbAddAllergy"
        Me.pbAddAllergy.TabIndex = 96
        Me.pbAddAllergy.Text = "Add"
        '
        'lvAllergyList
        '
        Me.lvAllergyList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9})
        Me.lvAllergyList.FullRowSelect = True
        Me.lvAllergyList.GridLines = True
        Me.lvAllergyList.HideSelection = False
        Me.lvAllergyList.Location = New System.Drawing.Point(168, 120)
        Me.lvAllergyList.MultiSelect = False
        Me.lvAllergyList.Name = "lvAllergyList"
        Me.lvAllergyList.Size = New System.Drawing.Size(384, 384)
        Me.lvAllergyList.TabIndex = 95
        Me.lvAllergyList.View = System.Windows.Forms.View.Details
        Me.lvAllergyList.ZAllowDelete = False
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Medications"
        Me.ColumnHeader9.Width = 353
        '
        'cmbMedAllergy
        '
        Me.cmbMedAllergy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMedAllergy.Location = New System.Drawing.Point(168, 80)
        Me.cmbMedAllergy.Name = "cmbMedAllergy"
        Me.cmbMedAllergy.Size = New System.Drawing.Size(296, 26)
        Me.cmbMedAllergy.TabIndex = 94
        Me.cmbMedAllergy.ZColumnName = ""
        Me.cmbMedAllergy.ZComboBoxId = 43
        Me.cmbMedAllergy.ZControlId = 0
        Me.cmbMedAllergy.ZDataType = Nothing
        Me.cmbMedAllergy.ZIsKey = False
        Me.cmbMedAllergy.ZTableName = Nothing
        '
        'SwLabel35
        '
        Me.SwLabel35.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel35.Location = New System.Drawing.Point(56, 16)
        Me.SwLabel35.Name = "SwLabel35"
        Me.SwLabel35.Size = New System.Drawing.Size(488, 32)
        Me.SwLabel35.TabIndex = 93
        Me.SwLabel35.Text = "Choose medication allergies to be added to the search criteria:"
        Me.SwLabel35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.pbRemove)
        Me.TabPage5.Controls.Add(Me.pbAdd)
        Me.TabPage5.Controls.Add(Me.SwLabel31)
        Me.TabPage5.Controls.Add(Me.txtResultValue)
        Me.TabPage5.Controls.Add(Me.cmbLogicalValueExpression)
        Me.TabPage5.Controls.Add(Me.rbOr)
        Me.TabPage5.Controls.Add(Me.rbAnd)
        Me.TabPage5.Controls.Add(Me.lvLabResultSearch)
        Me.TabPage5.Controls.Add(Me.SwLabel32)
        Me.TabPage5.Controls.Add(Me.cmbTestName)
        Me.TabPage5.Controls.Add(Me.SwLabel33)
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(890, 533)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Laboratory"
        '
        'pbRemove
        '
        Me.pbRemove.Location = New System.Drawing.Point(456, 112)
        Me.pbRemove.Name = "pbRemove"
        Me.pbRemove.TabIndex = 89
        Me.pbRemove.Text = "Remove"
        '
        'pbAdd
        '
        Me.pbAdd.Location = New System.Drawing.Point(352, 112)
        Me.pbAdd.Name = "pbAdd"
        Me.pbAdd.TabIndex = 88
        Me.pbAdd.Text = "Add"
        '
        'SwLabel31
        '
        Me.SwLabel31.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel31.Location = New System.Drawing.Point(16, 48)
        Me.SwLabel31.Name = "SwLabel31"
        Me.SwLabel31.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel31.TabIndex = 87
        Me.SwLabel31.Text = "Measure:"
        Me.SwLabel31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResultValue
        '
        Me.txtResultValue.Location = New System.Drawing.Point(96, 80)
        Me.txtResultValue.MaxLength = 4
        Me.txtResultValue.Name = "txtResultValue"
        Me.txtResultValue.Size = New System.Drawing.Size(208, 24)
        Me.txtResultValue.TabIndex = 86
        Me.txtResultValue.Text = ""
        Me.txtResultValue.Z_Val_FieldReference = Nothing
        Me.txtResultValue.Z_Val_MaskEdit = ""
        Me.txtResultValue.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtResultValue.Z_Val_Required = False
        Me.txtResultValue.Z_Val_ShowErrorIcon = False
        Me.txtResultValue.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.[Integer]
        Me.txtResultValue.Z_Val_ValidText = Nothing
        Me.txtResultValue.ZColumnName = ""
        Me.txtResultValue.ZControlId = 0
        Me.txtResultValue.ZDataType = Nothing
        Me.txtResultValue.ZIsKey = False
        Me.txtResultValue.ZNotesMiscKey = False
        Me.txtResultValue.ZScreenPartId = 0
        Me.txtResultValue.ZTableName = Nothing
        '
        'cmbLogicalValueExpression
        '
        Me.cmbLogicalValueExpression.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLogicalValueExpression.Items.AddRange(New Object() {">", "<"})
        Me.cmbLogicalValueExpression.Location = New System.Drawing.Point(96, 48)
        Me.cmbLogicalValueExpression.Name = "cmbLogicalValueExpression"
        Me.cmbLogicalValueExpression.Size = New System.Drawing.Size(72, 26)
        Me.cmbLogicalValueExpression.TabIndex = 85
        Me.cmbLogicalValueExpression.ZColumnName = ""
        Me.cmbLogicalValueExpression.ZComboBoxId = -9
        Me.cmbLogicalValueExpression.ZControlId = 0
        Me.cmbLogicalValueExpression.ZDataType = Nothing
        Me.cmbLogicalValueExpression.ZIsKey = False
        Me.cmbLogicalValueExpression.ZTableName = Nothing
        '
        'rbOr
        '
        Me.rbOr.BackColor = System.Drawing.Color.Transparent
        Me.rbOr.Location = New System.Drawing.Point(208, 112)
        Me.rbOr.Name = "rbOr"
        Me.rbOr.Size = New System.Drawing.Size(48, 24)
        Me.rbOr.TabIndex = 84
        Me.rbOr.Text = "Or"
        Me.rbOr.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.rbOr.ZColumnName = Nothing
        Me.rbOr.ZControlId = 0
        Me.rbOr.ZDatabaseValue = Nothing
        Me.rbOr.ZFamily = 0
        Me.rbOr.ZIsKey = False
        Me.rbOr.ZSaveValue = Nothing
        Me.rbOr.ZTableName = Nothing
        '
        'rbAnd
        '
        Me.rbAnd.BackColor = System.Drawing.Color.Transparent
        Me.rbAnd.Location = New System.Drawing.Point(120, 112)
        Me.rbAnd.Name = "rbAnd"
        Me.rbAnd.Size = New System.Drawing.Size(56, 24)
        Me.rbAnd.TabIndex = 83
        Me.rbAnd.Text = "And"
        Me.rbAnd.ZCheckedColor = savColorPicker.ColorDialogModes.BackColor
        Me.rbAnd.ZColumnName = Nothing
        Me.rbAnd.ZControlId = 0
        Me.rbAnd.ZDatabaseValue = Nothing
        Me.rbAnd.ZFamily = 0
        Me.rbAnd.ZIsKey = False
        Me.rbAnd.ZSaveValue = Nothing
        Me.rbAnd.ZTableName = Nothing
        '
        'lvLabResultSearch
        '
        Me.lvLabResultSearch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.lvLabResultSearch.FullRowSelect = True
        Me.lvLabResultSearch.GridLines = True
        Me.lvLabResultSearch.HideSelection = False
        Me.lvLabResultSearch.Location = New System.Drawing.Point(16, 144)
        Me.lvLabResultSearch.MultiSelect = False
        Me.lvLabResultSearch.Name = "lvLabResultSearch"
        Me.lvLabResultSearch.Size = New System.Drawing.Size(576, 376)
        Me.lvLabResultSearch.TabIndex = 82
        Me.lvLabResultSearch.View = System.Windows.Forms.View.Details
        Me.lvLabResultSearch.ZAllowDelete = False
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Name"
        Me.ColumnHeader18.Width = 258
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = ""
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Value"
        Me.ColumnHeader20.Width = 250
        '
        'SwLabel32
        '
        Me.SwLabel32.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel32.Location = New System.Drawing.Point(16, 80)
        Me.SwLabel32.Name = "SwLabel32"
        Me.SwLabel32.Size = New System.Drawing.Size(56, 23)
        Me.SwLabel32.TabIndex = 80
        Me.SwLabel32.Text = "Value:"
        Me.SwLabel32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTestName
        '
        Me.cmbTestName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestName.Location = New System.Drawing.Point(96, 16)
        Me.cmbTestName.MaxDropDownItems = 50
        Me.cmbTestName.Name = "cmbTestName"
        Me.cmbTestName.Size = New System.Drawing.Size(272, 26)
        Me.cmbTestName.TabIndex = 81
        Me.cmbTestName.ZColumnName = ""
        Me.cmbTestName.ZComboBoxId = 33
        Me.cmbTestName.ZControlId = 0
        Me.cmbTestName.ZDataType = Nothing
        Me.cmbTestName.ZIsKey = False
        Me.cmbTestName.ZTableName = Nothing
        '
        'SwLabel33
        '
        Me.SwLabel33.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel33.Location = New System.Drawing.Point(16, 16)
        Me.SwLabel33.Name = "SwLabel33"
        Me.SwLabel33.Size = New System.Drawing.Size(56, 23)
        Me.SwLabel33.TabIndex = 79
        Me.SwLabel33.Text = "Name:"
        Me.SwLabel33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClinicalDecisionsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(978, 564)
        Me.Controls.Add(Me.tbPatientReminders)
        Me.Name = "ClinicalDecisionsEdit"
        Me.Text = "Clinical Decisions"
        Me.ZTableName = "clinical_decisions"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.tbPatientReminders, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPatientReminders.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.SwGroupBox6.ResumeLayout(False)
        Me.SwGroupBox5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.fgQueryCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgAvailableCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AllergyTab.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
