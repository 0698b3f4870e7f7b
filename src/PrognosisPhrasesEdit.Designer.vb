Partial Public Class PrognosisPhrasesEdit

    Inherits swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtAlternateCode As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtPrognosisId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox3 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPrognosisType As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox4 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox5 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox6 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox7 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox8 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel24 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel10 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel9 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel8 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel7 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel20 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel21 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel22 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel23 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel25 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPrognosisTypeId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents LnkHisHer As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhesheLower As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkHeShe As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkTitleLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhisherLower As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkhimherlower As System.Windows.Forms.LinkLabel
    Friend WithEvents SwLabel11 As Melralin.Solutions.swWindowControls.swLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtAlternateCode = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtPrognosisType = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtPrognosisId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox4 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox5 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox6 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox7 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox8 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel24 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel20 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel21 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel23 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel25 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtPrognosisTypeId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.LnkHisHer = New System.Windows.Forms.LinkLabel
        Me.LnkhesheLower = New System.Windows.Forms.LinkLabel
        Me.LnkHeShe = New System.Windows.Forms.LinkLabel
        Me.LnkTitleLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstName = New System.Windows.Forms.LinkLabel
        Me.LnkhisherLower = New System.Windows.Forms.LinkLabel
        Me.lnkhimherlower = New System.Windows.Forms.LinkLabel
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 600)
        Me.pnlStandard.TabIndex = 6
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 128)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 3
        Me.SwLabel1.Text = "Phrase 2:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 68)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel2.TabIndex = 0
        Me.SwLabel2.Text = "Phrase 1:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(336, 128)
        Me.txtDescription.MaxLength = 1500
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(352, 60)
        Me.txtDescription.TabIndex = 4
        Me.txtDescription.Text = ""
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "prognosis_2"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'txtAlternateCode
        '
        Me.txtAlternateCode.Location = New System.Drawing.Point(336, 68)
        Me.txtAlternateCode.MaxLength = 1500
        Me.txtAlternateCode.Multiline = True
        Me.txtAlternateCode.Name = "txtAlternateCode"
        Me.txtAlternateCode.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAlternateCode.Size = New System.Drawing.Size(352, 60)
        Me.txtAlternateCode.TabIndex = 2
        Me.txtAlternateCode.Text = ""
        Me.txtAlternateCode.Z_Val_FieldReference = Nothing
        Me.txtAlternateCode.Z_Val_MaskEdit = ""
        Me.txtAlternateCode.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtAlternateCode.Z_Val_Required = False
        Me.txtAlternateCode.Z_Val_ShowErrorIcon = False
        Me.txtAlternateCode.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtAlternateCode.Z_Val_ValidText = Nothing
        Me.txtAlternateCode.ZColumnName = "prognosis_1"
        Me.txtAlternateCode.ZControlId = 0
        Me.txtAlternateCode.ZDataType = Nothing
        Me.txtAlternateCode.ZIsKey = False
        Me.txtAlternateCode.ZNotesMiscKey = False
        Me.txtAlternateCode.ZScreenPartId = 0
        Me.txtAlternateCode.ZTableName = Nothing
        '
        'txtPrognosisType
        '
        Me.txtPrognosisType.BackColor = System.Drawing.Color.White
        Me.txtPrognosisType.Location = New System.Drawing.Point(200, 8)
        Me.txtPrognosisType.MaxLength = 20
        Me.txtPrognosisType.Name = "txtPrognosisType"
        Me.txtPrognosisType.ReadOnly = True
        Me.txtPrognosisType.Size = New System.Drawing.Size(340, 24)
        Me.txtPrognosisType.TabIndex = 0
        Me.txtPrognosisType.Text = ""
        Me.txtPrognosisType.Z_Val_FieldReference = Nothing
        Me.txtPrognosisType.Z_Val_MaskEdit = ""
        Me.txtPrognosisType.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtPrognosisType.Z_Val_Required = False
        Me.txtPrognosisType.Z_Val_ShowErrorIcon = False
        Me.txtPrognosisType.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtPrognosisType.Z_Val_ValidText = Nothing
        Me.txtPrognosisType.ZColumnName = ""
        Me.txtPrognosisType.ZControlId = 0
        Me.txtPrognosisType.ZDataType = ""
        Me.txtPrognosisType.ZIsKey = False
        Me.txtPrognosisType.ZNotesMiscKey = False
        Me.txtPrognosisType.ZScreenPartId = 0
        Me.txtPrognosisType.ZTableName = Nothing
        '
        'txtPrognosisId
        '
        Me.txtPrognosisId.Location = New System.Drawing.Point(576, 36)
        Me.txtPrognosisId.MaxLength = 14
        Me.txtPrognosisId.Name = "txtPrognosisId"
        Me.txtPrognosisId.Size = New System.Drawing.Size(112, 24)
        Me.txtPrognosisId.TabIndex = 18
        Me.txtPrognosisId.Text = ""
        Me.txtPrognosisId.Visible = False
        Me.txtPrognosisId.Z_Val_FieldReference = Nothing
        Me.txtPrognosisId.Z_Val_MaskEdit = ""
        Me.txtPrognosisId.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtPrognosisId.Z_Val_Required = False
        Me.txtPrognosisId.Z_Val_ShowErrorIcon = False
        Me.txtPrognosisId.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtPrognosisId.Z_Val_ValidText = Nothing
        Me.txtPrognosisId.ZColumnName = "prognosis_id"
        Me.txtPrognosisId.ZControlId = 0
        Me.txtPrognosisId.ZDataType = "Number"
        Me.txtPrognosisId.ZIsKey = True
        Me.txtPrognosisId.ZNotesMiscKey = False
        Me.txtPrognosisId.ZScreenPartId = 0
        Me.txtPrognosisId.ZTableName = Nothing
        '
        'SwTextBox1
        '
        Me.SwTextBox1.Location = New System.Drawing.Point(336, 188)
        Me.SwTextBox1.MaxLength = 1500
        Me.SwTextBox1.Multiline = True
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox1.Size = New System.Drawing.Size(352, 60)
        Me.SwTextBox1.TabIndex = 6
        Me.SwTextBox1.Text = ""
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "prognosis_3"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwTextBox2
        '
        Me.SwTextBox2.Location = New System.Drawing.Point(336, 248)
        Me.SwTextBox2.MaxLength = 1500
        Me.SwTextBox2.Multiline = True
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox2.Size = New System.Drawing.Size(352, 60)
        Me.SwTextBox2.TabIndex = 8
        Me.SwTextBox2.Text = ""
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "prognosis_4"
        Me.SwTextBox2.ZControlId = 0
        Me.SwTextBox2.ZDataType = Nothing
        Me.SwTextBox2.ZIsKey = False
        Me.SwTextBox2.ZNotesMiscKey = False
        Me.SwTextBox2.ZScreenPartId = 0
        Me.SwTextBox2.ZTableName = Nothing
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(88, 188)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel4.TabIndex = 6
        Me.SwLabel4.Text = "Phrase 3:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(88, 248)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.TabIndex = 9
        Me.SwLabel5.Text = "Phrase 4:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox3
        '
        Me.SwTextBox3.Location = New System.Drawing.Point(336, 308)
        Me.SwTextBox3.MaxLength = 1500
        Me.SwTextBox3.Multiline = True
        Me.SwTextBox3.Name = "SwTextBox3"
        Me.SwTextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox3.Size = New System.Drawing.Size(352, 60)
        Me.SwTextBox3.TabIndex = 10
        Me.SwTextBox3.Text = ""
        Me.SwTextBox3.Z_Val_FieldReference = Nothing
        Me.SwTextBox3.Z_Val_MaskEdit = ""
        Me.SwTextBox3.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox3.Z_Val_Required = False
        Me.SwTextBox3.Z_Val_ShowErrorIcon = False
        Me.SwTextBox3.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox3.Z_Val_ValidText = Nothing
        Me.SwTextBox3.ZColumnName = "prognosis_5"
        Me.SwTextBox3.ZControlId = 0
        Me.SwTextBox3.ZDataType = Nothing
        Me.SwTextBox3.ZIsKey = False
        Me.SwTextBox3.ZNotesMiscKey = False
        Me.SwTextBox3.ZScreenPartId = 0
        Me.SwTextBox3.ZTableName = Nothing
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(88, 308)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel6.TabIndex = 12
        Me.SwLabel6.Text = "Phrase 5:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox4
        '
        Me.SwTextBox4.BackColor = System.Drawing.Color.White
        Me.SwTextBox4.Location = New System.Drawing.Point(200, 68)
        Me.SwTextBox4.MaxLength = 20
        Me.SwTextBox4.Name = "SwTextBox4"
        Me.SwTextBox4.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox4.TabIndex = 1
        Me.SwTextBox4.Text = ""
        Me.SwTextBox4.Z_Val_FieldReference = Nothing
        Me.SwTextBox4.Z_Val_MaskEdit = ""
        Me.SwTextBox4.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox4.Z_Val_Required = False
        Me.SwTextBox4.Z_Val_ShowErrorIcon = False
        Me.SwTextBox4.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox4.Z_Val_ValidText = Nothing
        Me.SwTextBox4.ZColumnName = "label_1"
        Me.SwTextBox4.ZControlId = 0
        Me.SwTextBox4.ZDataType = ""
        Me.SwTextBox4.ZIsKey = False
        Me.SwTextBox4.ZNotesMiscKey = False
        Me.SwTextBox4.ZScreenPartId = 0
        Me.SwTextBox4.ZTableName = Nothing
        '
        'SwTextBox5
        '
        Me.SwTextBox5.BackColor = System.Drawing.Color.White
        Me.SwTextBox5.Location = New System.Drawing.Point(200, 128)
        Me.SwTextBox5.MaxLength = 20
        Me.SwTextBox5.Name = "SwTextBox5"
        Me.SwTextBox5.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox5.TabIndex = 3
        Me.SwTextBox5.Text = ""
        Me.SwTextBox5.Z_Val_FieldReference = Nothing
        Me.SwTextBox5.Z_Val_MaskEdit = ""
        Me.SwTextBox5.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox5.Z_Val_Required = False
        Me.SwTextBox5.Z_Val_ShowErrorIcon = False
        Me.SwTextBox5.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox5.Z_Val_ValidText = Nothing
        Me.SwTextBox5.ZColumnName = "label_2"
        Me.SwTextBox5.ZControlId = 0
        Me.SwTextBox5.ZDataType = ""
        Me.SwTextBox5.ZIsKey = False
        Me.SwTextBox5.ZNotesMiscKey = False
        Me.SwTextBox5.ZScreenPartId = 0
        Me.SwTextBox5.ZTableName = Nothing
        '
        'SwTextBox6
        '
        Me.SwTextBox6.BackColor = System.Drawing.Color.White
        Me.SwTextBox6.Location = New System.Drawing.Point(200, 308)
        Me.SwTextBox6.MaxLength = 20
        Me.SwTextBox6.Name = "SwTextBox6"
        Me.SwTextBox6.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox6.TabIndex = 9
        Me.SwTextBox6.Text = ""
        Me.SwTextBox6.Z_Val_FieldReference = Nothing
        Me.SwTextBox6.Z_Val_MaskEdit = ""
        Me.SwTextBox6.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox6.Z_Val_Required = False
        Me.SwTextBox6.Z_Val_ShowErrorIcon = False
        Me.SwTextBox6.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox6.Z_Val_ValidText = Nothing
        Me.SwTextBox6.ZColumnName = "label_5"
        Me.SwTextBox6.ZControlId = 0
        Me.SwTextBox6.ZDataType = ""
        Me.SwTextBox6.ZIsKey = False
        Me.SwTextBox6.ZNotesMiscKey = False
        Me.SwTextBox6.ZScreenPartId = 0
        Me.SwTextBox6.ZTableName = Nothing
        '
        'SwTextBox7
        '
        Me.SwTextBox7.BackColor = System.Drawing.Color.White
        Me.SwTextBox7.Location = New System.Drawing.Point(200, 248)
        Me.SwTextBox7.MaxLength = 20
        Me.SwTextBox7.Name = "SwTextBox7"
        Me.SwTextBox7.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox7.TabIndex = 7
        Me.SwTextBox7.Text = ""
        Me.SwTextBox7.Z_Val_FieldReference = Nothing
        Me.SwTextBox7.Z_Val_MaskEdit = ""
        Me.SwTextBox7.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox7.Z_Val_Required = False
        Me.SwTextBox7.Z_Val_ShowErrorIcon = False
        Me.SwTextBox7.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox7.Z_Val_ValidText = Nothing
        Me.SwTextBox7.ZColumnName = "label_4"
        Me.SwTextBox7.ZControlId = 0
        Me.SwTextBox7.ZDataType = ""
        Me.SwTextBox7.ZIsKey = False
        Me.SwTextBox7.ZNotesMiscKey = False
        Me.SwTextBox7.ZScreenPartId = 0
        Me.SwTextBox7.ZTableName = Nothing
        '
        'SwTextBox8
        '
        Me.SwTextBox8.BackColor = System.Drawing.Color.White
        Me.SwTextBox8.Location = New System.Drawing.Point(200, 188)
        Me.SwTextBox8.MaxLength = 20
        Me.SwTextBox8.Name = "SwTextBox8"
        Me.SwTextBox8.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox8.TabIndex = 5
        Me.SwTextBox8.Text = ""
        Me.SwTextBox8.Z_Val_FieldReference = Nothing
        Me.SwTextBox8.Z_Val_MaskEdit = ""
        Me.SwTextBox8.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox8.Z_Val_Required = False
        Me.SwTextBox8.Z_Val_ShowErrorIcon = False
        Me.SwTextBox8.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox8.Z_Val_ValidText = Nothing
        Me.SwTextBox8.ZColumnName = "label_3"
        Me.SwTextBox8.ZControlId = 0
        Me.SwTextBox8.ZDataType = ""
        Me.SwTextBox8.ZIsKey = False
        Me.SwTextBox8.ZNotesMiscKey = False
        Me.SwTextBox8.ZScreenPartId = 0
        Me.SwTextBox8.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(200, 40)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel3.TabIndex = 16
        Me.SwLabel3.Text = "Button Text:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel24
        '
        Me.SwLabel24.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel24.Location = New System.Drawing.Point(336, 40)
        Me.SwLabel24.Name = "SwLabel24"
        Me.SwLabel24.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel24.TabIndex = 17
        Me.SwLabel24.Text = "Phrase:"
        Me.SwLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(216, 536)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel10.TabIndex = 56
        Me.SwLabel10.Text = "he/she (lower case)"
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(216, 512)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel9.TabIndex = 55
        Me.SwLabel9.Text = "his/her (lower case)"
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(216, 488)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel8.TabIndex = 54
        Me.SwLabel8.Text = "He/She (upper case)"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(216, 464)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel7.TabIndex = 53
        Me.SwLabel7.Text = "His/Her (upper case)"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel20
        '
        Me.SwLabel20.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel20.Location = New System.Drawing.Point(216, 440)
        Me.SwLabel20.Name = "SwLabel20"
        Me.SwLabel20.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel20.TabIndex = 52
        Me.SwLabel20.Text = "Title && Last Name"
        Me.SwLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel21
        '
        Me.SwLabel21.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel21.Location = New System.Drawing.Point(216, 416)
        Me.SwLabel21.Name = "SwLabel21"
        Me.SwLabel21.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel21.TabIndex = 51
        Me.SwLabel21.Text = "First && Last Name"
        Me.SwLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Location = New System.Drawing.Point(216, 392)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel22.TabIndex = 50
        Me.SwLabel22.Text = "First Name"
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel23
        '
        Me.SwLabel23.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel23.Location = New System.Drawing.Point(184, 368)
        Me.SwLabel23.Name = "SwLabel23"
        Me.SwLabel23.Size = New System.Drawing.Size(160, 24)
        Me.SwLabel23.TabIndex = 49
        Me.SwLabel23.Text = "Available Variables:"
        Me.SwLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel25
        '
        Me.SwLabel25.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel25.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel25.Name = "SwLabel25"
        Me.SwLabel25.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel25.TabIndex = 66
        Me.SwLabel25.Text = "Type:"
        Me.SwLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrognosisTypeId
        '
        Me.txtPrognosisTypeId.Location = New System.Drawing.Point(460, 36)
        Me.txtPrognosisTypeId.MaxLength = 14
        Me.txtPrognosisTypeId.Name = "txtPrognosisTypeId"
        Me.txtPrognosisTypeId.Size = New System.Drawing.Size(112, 24)
        Me.txtPrognosisTypeId.TabIndex = 67
        Me.txtPrognosisTypeId.Text = ""
        Me.txtPrognosisTypeId.Visible = False
        Me.txtPrognosisTypeId.Z_Val_FieldReference = Nothing
        Me.txtPrognosisTypeId.Z_Val_MaskEdit = ""
        Me.txtPrognosisTypeId.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtPrognosisTypeId.Z_Val_Required = False
        Me.txtPrognosisTypeId.Z_Val_ShowErrorIcon = False
        Me.txtPrognosisTypeId.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtPrognosisTypeId.Z_Val_ValidText = Nothing
        Me.txtPrognosisTypeId.ZColumnName = "prognosis_type_id"
        Me.txtPrognosisTypeId.ZControlId = 0
        Me.txtPrognosisTypeId.ZDataType = "Number"
        Me.txtPrognosisTypeId.ZIsKey = True
        Me.txtPrognosisTypeId.ZNotesMiscKey = False
        Me.txtPrognosisTypeId.ZScreenPartId = 0
        Me.txtPrognosisTypeId.ZTableName = Nothing
        '
        'LnkHisHer
        '
        Me.LnkHisHer.BackColor = System.Drawing.Color.Transparent
        Me.LnkHisHer.Location = New System.Drawing.Point(500, 464)
        Me.LnkHisHer.Name = "LnkHisHer"
        Me.LnkHisHer.Size = New System.Drawing.Size(128, 20)
        Me.LnkHisHer.TabIndex = 74
        Me.LnkHisHer.TabStop = True
        Me.LnkHisHer.Text = "<His/Her>"
        '
        'LnkhesheLower
        '
        Me.LnkhesheLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhesheLower.Location = New System.Drawing.Point(500, 536)
        Me.LnkhesheLower.Name = "LnkhesheLower"
        Me.LnkhesheLower.Size = New System.Drawing.Size(128, 20)
        Me.LnkhesheLower.TabIndex = 73
        Me.LnkhesheLower.TabStop = True
        Me.LnkhesheLower.Text = "<he/she>"
        '
        'LnkHeShe
        '
        Me.LnkHeShe.BackColor = System.Drawing.Color.Transparent
        Me.LnkHeShe.Location = New System.Drawing.Point(500, 488)
        Me.LnkHeShe.Name = "LnkHeShe"
        Me.LnkHeShe.Size = New System.Drawing.Size(128, 20)
        Me.LnkHeShe.TabIndex = 72
        Me.LnkHeShe.TabStop = True
        Me.LnkHeShe.Text = "<He/She>"
        '
        'LnkTitleLastName
        '
        Me.LnkTitleLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkTitleLastName.Location = New System.Drawing.Point(500, 440)
        Me.LnkTitleLastName.Name = "LnkTitleLastName"
        Me.LnkTitleLastName.Size = New System.Drawing.Size(128, 20)
        Me.LnkTitleLastName.TabIndex = 71
        Me.LnkTitleLastName.TabStop = True
        Me.LnkTitleLastName.Text = "<TitleLastName>"
        '
        'LnkFirstLastName
        '
        Me.LnkFirstLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstLastName.Location = New System.Drawing.Point(500, 416)
        Me.LnkFirstLastName.Name = "LnkFirstLastName"
        Me.LnkFirstLastName.Size = New System.Drawing.Size(128, 20)
        Me.LnkFirstLastName.TabIndex = 70
        Me.LnkFirstLastName.TabStop = True
        Me.LnkFirstLastName.Text = "<FirstLastName>"
        '
        'LnkFirstName
        '
        Me.LnkFirstName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstName.Location = New System.Drawing.Point(500, 392)
        Me.LnkFirstName.Name = "LnkFirstName"
        Me.LnkFirstName.Size = New System.Drawing.Size(128, 20)
        Me.LnkFirstName.TabIndex = 69
        Me.LnkFirstName.TabStop = True
        Me.LnkFirstName.Text = "<FirstName>"
        '
        'LnkhisherLower
        '
        Me.LnkhisherLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhisherLower.Location = New System.Drawing.Point(500, 512)
        Me.LnkhisherLower.Name = "LnkhisherLower"
        Me.LnkhisherLower.Size = New System.Drawing.Size(128, 20)
        Me.LnkhisherLower.TabIndex = 68
        Me.LnkhisherLower.TabStop = True
        Me.LnkhisherLower.Text = "<his/her>"
        '
        'lnkhimherlower
        '
        Me.lnkhimherlower.BackColor = System.Drawing.Color.Transparent
        Me.lnkhimherlower.Location = New System.Drawing.Point(500, 560)
        Me.lnkhimherlower.Name = "lnkhimherlower"
        Me.lnkhimherlower.Size = New System.Drawing.Size(128, 20)
        Me.lnkhimherlower.TabIndex = 76
        Me.lnkhimherlower.TabStop = True
        Me.lnkhimherlower.Text = "<him/her>"
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(216, 560)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel11.TabIndex = 75
        Me.SwLabel11.Text = "him/her (lower case)"
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrognosisPhrasesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(698, 600)
        Me.Controls.Add(Me.lnkhimherlower)
        Me.Controls.Add(Me.SwLabel11)
        Me.Controls.Add(Me.LnkHisHer)
        Me.Controls.Add(Me.LnkhesheLower)
        Me.Controls.Add(Me.LnkHeShe)
        Me.Controls.Add(Me.LnkTitleLastName)
        Me.Controls.Add(Me.LnkFirstLastName)
        Me.Controls.Add(Me.LnkFirstName)
        Me.Controls.Add(Me.LnkhisherLower)
        Me.Controls.Add(Me.txtPrognosisTypeId)
        Me.Controls.Add(Me.SwLabel25)
        Me.Controls.Add(Me.SwLabel10)
        Me.Controls.Add(Me.SwLabel9)
        Me.Controls.Add(Me.SwLabel8)
        Me.Controls.Add(Me.SwLabel7)
        Me.Controls.Add(Me.SwLabel20)
        Me.Controls.Add(Me.SwLabel21)
        Me.Controls.Add(Me.SwLabel22)
        Me.Controls.Add(Me.SwLabel23)
        Me.Controls.Add(Me.SwLabel24)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.SwTextBox8)
        Me.Controls.Add(Me.SwTextBox7)
        Me.Controls.Add(Me.SwTextBox6)
        Me.Controls.Add(Me.SwTextBox5)
        Me.Controls.Add(Me.SwTextBox4)
        Me.Controls.Add(Me.SwTextBox3)
        Me.Controls.Add(Me.SwLabel6)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwTextBox2)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.SwLabel5)
        Me.Controls.Add(Me.txtPrognosisId)
        Me.Controls.Add(Me.txtPrognosisType)
        Me.Controls.Add(Me.txtAlternateCode)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "PrognosisPhrasesEdit"
        Me.Text = "Prognosis Phrases Edit"
        Me.ZScreenId = 529
        Me.ZTableName = "prognosis_phrases"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtAlternateCode, 0)
        Me.Controls.SetChildIndex(Me.txtPrognosisType, 0)
        Me.Controls.SetChildIndex(Me.txtPrognosisId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel5, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox2, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel6, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox3, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox5, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox6, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox7, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox8, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.SwLabel24, 0)
        Me.Controls.SetChildIndex(Me.SwLabel23, 0)
        Me.Controls.SetChildIndex(Me.SwLabel22, 0)
        Me.Controls.SetChildIndex(Me.SwLabel21, 0)
        Me.Controls.SetChildIndex(Me.SwLabel20, 0)
        Me.Controls.SetChildIndex(Me.SwLabel7, 0)
        Me.Controls.SetChildIndex(Me.SwLabel8, 0)
        Me.Controls.SetChildIndex(Me.SwLabel9, 0)
        Me.Controls.SetChildIndex(Me.SwLabel10, 0)
        Me.Controls.SetChildIndex(Me.SwLabel25, 0)
        Me.Controls.SetChildIndex(Me.txtPrognosisTypeId, 0)
        Me.Controls.SetChildIndex(Me.LnkhisherLower, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstName, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkTitleLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkHeShe, 0)
        Me.Controls.SetChildIndex(Me.LnkhesheLower, 0)
        Me.Controls.SetChildIndex(Me.LnkHisHer, 0)
        Me.Controls.SetChildIndex(Me.SwLabel11, 0)
        Me.Controls.SetChildIndex(Me.lnkhimherlower, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
