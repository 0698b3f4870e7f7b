Partial Class MedicationEdit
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox4 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtMedicationId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtMedication As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDose As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtForm As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtRoute As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabelStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtGenericName As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtRxcui As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabelRxNormcode As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel7 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel11 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel10 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel9 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel8 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel14 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox3 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel12 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel15 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel13 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel17 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel16 As Melralin.Solutions.swWindowControls.swLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtMedication = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtMedicationId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDose = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtForm = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtRoute = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox4 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabelStatus = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtGenericName = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtRxcui = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabelRxNormcode = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel14 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel12 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel15 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel13 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel17 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel16 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 360)
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(264, 23)
        Me.SwLabel1.TabIndex = 0
        Me.SwLabel1.Text = "Medication Brand Name:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMedication
        '
        Me.txtMedication.Location = New System.Drawing.Point(256, 8)
        Me.txtMedication.MaxLength = 100
        Me.txtMedication.Name = "txtMedication"
        Me.txtMedication.Size = New System.Drawing.Size(424, 24)
        Me.txtMedication.TabIndex = 1
        Me.txtMedication.Text = ""
        Me.txtMedication.Z_Val_FieldReference = Nothing
        Me.txtMedication.Z_Val_MaskEdit = ""
        Me.txtMedication.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtMedication.Z_Val_Required = False
        Me.txtMedication.Z_Val_ShowErrorIcon = False
        Me.txtMedication.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtMedication.Z_Val_ValidText = Nothing
        Me.txtMedication.ZColumnName = "medication"
        Me.txtMedication.ZControlId = 0
        Me.txtMedication.ZDataType = Nothing
        Me.txtMedication.ZIsKey = False
        Me.txtMedication.ZNotesMiscKey = False
        Me.txtMedication.ZScreenPartId = 0
        Me.txtMedication.ZTableName = "medications"
        '
        'txtMedicationId
        '
        Me.txtMedicationId.Location = New System.Drawing.Point(568, 152)
        Me.txtMedicationId.MaxLength = 14
        Me.txtMedicationId.Name = "txtMedicationId"
        Me.txtMedicationId.Size = New System.Drawing.Size(59, 24)
        Me.txtMedicationId.TabIndex = 11
        Me.txtMedicationId.Text = ""
        Me.txtMedicationId.Visible = False
        Me.txtMedicationId.Z_Val_FieldReference = Nothing
        Me.txtMedicationId.Z_Val_MaskEdit = ""
        Me.txtMedicationId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtMedicationId.Z_Val_Required = False
        Me.txtMedicationId.Z_Val_ShowErrorIcon = False
        Me.txtMedicationId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtMedicationId.Z_Val_ValidText = Nothing
        Me.txtMedicationId.ZColumnName = "medications_id"
        Me.txtMedicationId.ZControlId = 0
        Me.txtMedicationId.ZDataType = "Number"
        Me.txtMedicationId.ZIsKey = True
        Me.txtMedicationId.ZNotesMiscKey = False
        Me.txtMedicationId.ZScreenPartId = 0
        Me.txtMedicationId.ZTableName = "medications"
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 136)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel2.TabIndex = 8
        Me.SwLabel2.Text = "Dose:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(88, 104)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(80, 23)
        Me.SwLabel4.TabIndex = 6
        Me.SwLabel4.Text = "Form:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(88, 200)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel5.TabIndex = 12
        Me.SwLabel5.Text = "Route:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDose
        '
        Me.txtDose.Location = New System.Drawing.Point(256, 136)
        Me.txtDose.MaxLength = 25
        Me.txtDose.Name = "txtDose"
        Me.txtDose.Size = New System.Drawing.Size(123, 24)
        Me.txtDose.TabIndex = 9
        Me.txtDose.Text = ""
        Me.txtDose.Z_Val_FieldReference = Nothing
        Me.txtDose.Z_Val_MaskEdit = ""
        Me.txtDose.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDose.Z_Val_Required = False
        Me.txtDose.Z_Val_ShowErrorIcon = False
        Me.txtDose.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDose.Z_Val_ValidText = Nothing
        Me.txtDose.ZColumnName = "dose"
        Me.txtDose.ZControlId = 0
        Me.txtDose.ZDataType = Nothing
        Me.txtDose.ZIsKey = False
        Me.txtDose.ZNotesMiscKey = False
        Me.txtDose.ZScreenPartId = 0
        Me.txtDose.ZTableName = "medications"
        '
        'txtForm
        '
        Me.txtForm.Location = New System.Drawing.Point(256, 104)
        Me.txtForm.MaxLength = 25
        Me.txtForm.Name = "txtForm"
        Me.txtForm.Size = New System.Drawing.Size(123, 24)
        Me.txtForm.TabIndex = 7
        Me.txtForm.Text = ""
        Me.txtForm.Z_Val_FieldReference = Nothing
        Me.txtForm.Z_Val_MaskEdit = ""
        Me.txtForm.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtForm.Z_Val_Required = False
        Me.txtForm.Z_Val_ShowErrorIcon = False
        Me.txtForm.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtForm.Z_Val_ValidText = Nothing
        Me.txtForm.ZColumnName = "form"
        Me.txtForm.ZControlId = 0
        Me.txtForm.ZDataType = Nothing
        Me.txtForm.ZIsKey = False
        Me.txtForm.ZNotesMiscKey = False
        Me.txtForm.ZScreenPartId = 0
        Me.txtForm.ZTableName = "medications"
        '
        'txtRoute
        '
        Me.txtRoute.Location = New System.Drawing.Point(256, 200)
        Me.txtRoute.MaxLength = 50
        Me.txtRoute.Name = "txtRoute"
        Me.txtRoute.Size = New System.Drawing.Size(123, 24)
        Me.txtRoute.TabIndex = 13
        Me.txtRoute.Text = ""
        Me.txtRoute.Z_Val_FieldReference = Nothing
        Me.txtRoute.Z_Val_MaskEdit = ""
        Me.txtRoute.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtRoute.Z_Val_Required = False
        Me.txtRoute.Z_Val_ShowErrorIcon = False
        Me.txtRoute.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtRoute.Z_Val_ValidText = Nothing
        Me.txtRoute.ZColumnName = "route"
        Me.txtRoute.ZControlId = 0
        Me.txtRoute.ZDataType = Nothing
        Me.txtRoute.ZIsKey = False
        Me.txtRoute.ZNotesMiscKey = False
        Me.txtRoute.ZScreenPartId = 0
        Me.txtRoute.ZTableName = "medications"
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(88, 232)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(128, 23)
        Me.SwLabel6.TabIndex = 14
        Me.SwLabel6.Text = "Frequency:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox4
        '
        Me.SwTextBox4.Location = New System.Drawing.Point(256, 232)
        Me.SwTextBox4.MaxLength = 200
        Me.SwTextBox4.Name = "SwTextBox4"
        Me.SwTextBox4.Size = New System.Drawing.Size(123, 24)
        Me.SwTextBox4.TabIndex = 15
        Me.SwTextBox4.Text = ""
        Me.SwTextBox4.Z_Val_FieldReference = Nothing
        Me.SwTextBox4.Z_Val_MaskEdit = ""
        Me.SwTextBox4.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox4.Z_Val_Required = False
        Me.SwTextBox4.Z_Val_ShowErrorIcon = False
        Me.SwTextBox4.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox4.Z_Val_ValidText = Nothing
        Me.SwTextBox4.ZColumnName = "frequency"
        Me.SwTextBox4.ZControlId = 0
        Me.SwTextBox4.ZDataType = Nothing
        Me.SwTextBox4.ZIsKey = False
        Me.SwTextBox4.ZNotesMiscKey = False
        Me.SwTextBox4.ZScreenPartId = 0
        Me.SwTextBox4.ZTableName = "medications"
        '
        'cmbStatus
        '
        Me.cmbStatus.AllowDrop = True
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Items.AddRange(New Object() {"Active", "Inactive"})
        Me.cmbStatus.Location = New System.Drawing.Point(256, 264)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(128, 26)
        Me.cmbStatus.TabIndex = 17
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = "medications"
        '
        'SwLabelStatus
        '
        Me.SwLabelStatus.BackColor = System.Drawing.Color.Transparent
        Me.SwLabelStatus.Location = New System.Drawing.Point(88, 264)
        Me.SwLabelStatus.Name = "SwLabelStatus"
        Me.SwLabelStatus.Size = New System.Drawing.Size(128, 23)
        Me.SwLabelStatus.TabIndex = 16
        Me.SwLabelStatus.Text = "Status:"
        Me.SwLabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGenericName
        '
        Me.txtGenericName.Location = New System.Drawing.Point(256, 328)
        Me.txtGenericName.MaxLength = 200
        Me.txtGenericName.Name = "txtGenericName"
        Me.txtGenericName.Size = New System.Drawing.Size(424, 24)
        Me.txtGenericName.TabIndex = 21
        Me.txtGenericName.Text = ""
        Me.txtGenericName.Z_Val_FieldReference = Nothing
        Me.txtGenericName.Z_Val_MaskEdit = ""
        Me.txtGenericName.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtGenericName.Z_Val_Required = False
        Me.txtGenericName.Z_Val_ShowErrorIcon = False
        Me.txtGenericName.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtGenericName.Z_Val_ValidText = Nothing
        Me.txtGenericName.ZColumnName = "generic_name"
        Me.txtGenericName.ZControlId = 0
        Me.txtGenericName.ZDataType = Nothing
        Me.txtGenericName.ZIsKey = False
        Me.txtGenericName.ZNotesMiscKey = False
        Me.txtGenericName.ZScreenPartId = 0
        Me.txtGenericName.ZTableName = "medications"
        '
        'txtRxcui
        '
        Me.txtRxcui.Location = New System.Drawing.Point(256, 296)
        Me.txtRxcui.MaxLength = 8
        Me.txtRxcui.Name = "txtRxcui"
        Me.txtRxcui.Size = New System.Drawing.Size(123, 24)
        Me.txtRxcui.TabIndex = 19
        Me.txtRxcui.Text = ""
        Me.txtRxcui.Z_Val_FieldReference = Nothing
        Me.txtRxcui.Z_Val_MaskEdit = ""
        Me.txtRxcui.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtRxcui.Z_Val_Required = False
        Me.txtRxcui.Z_Val_ShowErrorIcon = False
        Me.txtRxcui.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtRxcui.Z_Val_ValidText = Nothing
        Me.txtRxcui.ZColumnName = "rxcui"
        Me.txtRxcui.ZControlId = 0
        Me.txtRxcui.ZDataType = Nothing
        Me.txtRxcui.ZIsKey = False
        Me.txtRxcui.ZNotesMiscKey = False
        Me.txtRxcui.ZScreenPartId = 0
        Me.txtRxcui.ZTableName = "medications"
        '
        'SwLabelRxNormcode
        '
        Me.SwLabelRxNormcode.BackColor = System.Drawing.Color.Transparent
        Me.SwLabelRxNormcode.Location = New System.Drawing.Point(88, 296)
        Me.SwLabelRxNormcode.Name = "SwLabelRxNormcode"
        Me.SwLabelRxNormcode.Size = New System.Drawing.Size(128, 23)
        Me.SwLabelRxNormcode.TabIndex = 18
        Me.SwLabelRxNormcode.Text = "RxNorm Code:"
        Me.SwLabelRxNormcode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(88, 328)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(184, 23)
        Me.SwLabel7.TabIndex = 20
        Me.SwLabel7.Text = "Generic Drug Name:"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(384, 72)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel11.TabIndex = 33
        Me.SwLabel11.Text = "(eg. mg, oz)"
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(384, 40)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel10.TabIndex = 30
        Me.SwLabel10.Text = "(eg. 1,10,40)"
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox2
        '
        Me.SwTextBox2.Location = New System.Drawing.Point(256, 72)
        Me.SwTextBox2.MaxLength = 25
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.Size = New System.Drawing.Size(120, 24)
        Me.SwTextBox2.TabIndex = 5
        Me.SwTextBox2.Text = ""
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "strength_unit"
        Me.SwTextBox2.ZControlId = 0
        Me.SwTextBox2.ZDataType = Nothing
        Me.SwTextBox2.ZIsKey = False
        Me.SwTextBox2.ZNotesMiscKey = False
        Me.SwTextBox2.ZScreenPartId = 0
        Me.SwTextBox2.ZTableName = ""
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(88, 72)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel9.TabIndex = 4
        Me.SwLabel9.Text = "Strength Unit:"
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox1
        '
        Me.SwTextBox1.Location = New System.Drawing.Point(256, 40)
        Me.SwTextBox1.MaxLength = 25
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.Size = New System.Drawing.Size(120, 24)
        Me.SwTextBox1.TabIndex = 3
        Me.SwTextBox1.Text = ""
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "strength_value"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = ""
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(88, 40)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel8.TabIndex = 2
        Me.SwLabel8.Text = "Strength Value:"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel14
        '
        Me.SwLabel14.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel14.Location = New System.Drawing.Point(384, 168)
        Me.SwLabel14.Name = "SwLabel14"
        Me.SwLabel14.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel14.TabIndex = 36
        Me.SwLabel14.Text = "(eg. tablets)"
        Me.SwLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox3
        '
        Me.SwTextBox3.Location = New System.Drawing.Point(256, 168)
        Me.SwTextBox3.MaxLength = 25
        Me.SwTextBox3.Name = "SwTextBox3"
        Me.SwTextBox3.Size = New System.Drawing.Size(120, 24)
        Me.SwTextBox3.TabIndex = 11
        Me.SwTextBox3.Text = ""
        Me.SwTextBox3.Z_Val_FieldReference = Nothing
        Me.SwTextBox3.Z_Val_MaskEdit = ""
        Me.SwTextBox3.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox3.Z_Val_Required = False
        Me.SwTextBox3.Z_Val_ShowErrorIcon = False
        Me.SwTextBox3.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox3.Z_Val_ValidText = Nothing
        Me.SwTextBox3.ZColumnName = "dose_unit"
        Me.SwTextBox3.ZControlId = 0
        Me.SwTextBox3.ZDataType = Nothing
        Me.SwTextBox3.ZIsKey = False
        Me.SwTextBox3.ZNotesMiscKey = False
        Me.SwTextBox3.ZScreenPartId = 0
        Me.SwTextBox3.ZTableName = ""
        '
        'SwLabel12
        '
        Me.SwLabel12.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel12.Location = New System.Drawing.Point(88, 168)
        Me.SwLabel12.Name = "SwLabel12"
        Me.SwLabel12.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel12.TabIndex = 10
        Me.SwLabel12.Text = "Dose Unit:"
        Me.SwLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel15
        '
        Me.SwLabel15.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel15.Location = New System.Drawing.Point(384, 104)
        Me.SwLabel15.Name = "SwLabel15"
        Me.SwLabel15.Size = New System.Drawing.Size(128, 23)
        Me.SwLabel15.TabIndex = 37
        Me.SwLabel15.Text = "(eg. tablet, liquid)"
        Me.SwLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel13
        '
        Me.SwLabel13.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel13.Location = New System.Drawing.Point(384, 136)
        Me.SwLabel13.Name = "SwLabel13"
        Me.SwLabel13.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel13.TabIndex = 38
        Me.SwLabel13.Text = "(eg. 1,2)"
        Me.SwLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel17
        '
        Me.SwLabel17.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel17.Location = New System.Drawing.Point(384, 232)
        Me.SwLabel17.Name = "SwLabel17"
        Me.SwLabel17.Size = New System.Drawing.Size(128, 23)
        Me.SwLabel17.TabIndex = 40
        Me.SwLabel17.Text = "(eg. 1x per day)"
        Me.SwLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel16
        '
        Me.SwLabel16.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel16.Location = New System.Drawing.Point(384, 200)
        Me.SwLabel16.Name = "SwLabel16"
        Me.SwLabel16.Size = New System.Drawing.Size(112, 23)
        Me.SwLabel16.TabIndex = 39
        Me.SwLabel16.Text = "(eg. oral)"
        Me.SwLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MedicationEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(690, 360)
        Me.Controls.Add(Me.SwLabel17)
        Me.Controls.Add(Me.SwLabel16)
        Me.Controls.Add(Me.SwLabel15)
        Me.Controls.Add(Me.SwLabel13)
        Me.Controls.Add(Me.SwLabel14)
        Me.Controls.Add(Me.SwTextBox3)
        Me.Controls.Add(Me.SwLabel12)
        Me.Controls.Add(Me.SwLabel11)
        Me.Controls.Add(Me.SwLabel10)
        Me.Controls.Add(Me.SwTextBox2)
        Me.Controls.Add(Me.SwLabel9)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwLabel8)
        Me.Controls.Add(Me.SwLabelRxNormcode)
        Me.Controls.Add(Me.txtRxcui)
        Me.Controls.Add(Me.txtGenericName)
        Me.Controls.Add(Me.SwLabelStatus)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.SwTextBox4)
        Me.Controls.Add(Me.SwLabel6)
        Me.Controls.Add(Me.txtRoute)
        Me.Controls.Add(Me.txtForm)
        Me.Controls.Add(Me.txtDose)
        Me.Controls.Add(Me.SwLabel5)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtMedicationId)
        Me.Controls.Add(Me.txtMedication)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.SwLabel7)
        Me.Name = "MedicationEdit"
        Me.Text = "Medication Edit"
        Me.ZScreenId = 507
        Me.ZTableName = "medications"
        Me.Controls.SetChildIndex(Me.SwLabel7, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtMedication, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtMedicationId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwLabel5, 0)
        Me.Controls.SetChildIndex(Me.txtDose, 0)
        Me.Controls.SetChildIndex(Me.txtForm, 0)
        Me.Controls.SetChildIndex(Me.txtRoute, 0)
        Me.Controls.SetChildIndex(Me.SwLabel6, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox4, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.SwLabelStatus, 0)
        Me.Controls.SetChildIndex(Me.txtGenericName, 0)
        Me.Controls.SetChildIndex(Me.txtRxcui, 0)
        Me.Controls.SetChildIndex(Me.SwLabelRxNormcode, 0)
        Me.Controls.SetChildIndex(Me.SwLabel8, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel9, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox2, 0)
        Me.Controls.SetChildIndex(Me.SwLabel10, 0)
        Me.Controls.SetChildIndex(Me.SwLabel11, 0)
        Me.Controls.SetChildIndex(Me.SwLabel12, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox3, 0)
        Me.Controls.SetChildIndex(Me.SwLabel14, 0)
        Me.Controls.SetChildIndex(Me.SwLabel13, 0)
        Me.Controls.SetChildIndex(Me.SwLabel15, 0)
        Me.Controls.SetChildIndex(Me.SwLabel16, 0)
        Me.Controls.SetChildIndex(Me.SwLabel17, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
