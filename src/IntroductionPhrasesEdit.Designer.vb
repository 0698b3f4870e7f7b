Partial Class IntroductionPhrasesEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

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

    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox3 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtIntroductionType As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel10 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel9 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel8 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel7 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel20 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel21 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel22 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel23 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox4 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox5 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox6 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox7 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox8 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel24 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPhrase2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtPhrase1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtIntroductionTypeId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel25 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtIntroductionId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel26 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel27 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents LnkHisHer As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhesheLower As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkHeShe As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkTitleLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhisherLower As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkAccidentDate As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkVisitDate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkhimherlower As System.Windows.Forms.LinkLabel
    Friend WithEvents SwLabel11 As Melralin.Solutions.swWindowControls.swLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtPhrase2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtPhrase1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtIntroductionType = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtIntroductionId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel20 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel21 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel23 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox4 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox5 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox6 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox7 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox8 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel24 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtIntroductionTypeId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel25 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel26 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel27 = New Melralin.Solutions.swWindowControls.swLabel
        Me.LnkHisHer = New System.Windows.Forms.LinkLabel
        Me.LnkhesheLower = New System.Windows.Forms.LinkLabel
        Me.LnkHeShe = New System.Windows.Forms.LinkLabel
        Me.LnkTitleLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstName = New System.Windows.Forms.LinkLabel
        Me.LnkhisherLower = New System.Windows.Forms.LinkLabel
        Me.LnkAccidentDate = New System.Windows.Forms.LinkLabel
        Me.LnkVisitDate = New System.Windows.Forms.LinkLabel
        Me.lnkhimherlower = New System.Windows.Forms.LinkLabel
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 598)
        Me.pnlStandard.TabIndex = 6
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 115)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 3
        Me.SwLabel1.Text = "Phrase 2:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 65)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel2.TabIndex = 0
        Me.SwLabel2.Text = "Phrase 1:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhrase2
        '
        Me.txtPhrase2.Location = New System.Drawing.Point(336, 115)
        Me.txtPhrase2.MaxLength = 1200
        Me.txtPhrase2.Multiline = True
        Me.txtPhrase2.Name = "txtPhrase2"
        Me.txtPhrase2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPhrase2.Size = New System.Drawing.Size(352, 50)
        Me.txtPhrase2.TabIndex = 5
        Me.txtPhrase2.Text = ""
        Me.txtPhrase2.Z_Val_FieldReference = Nothing
        Me.txtPhrase2.Z_Val_MaskEdit = ""
        Me.txtPhrase2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.txtPhrase2.Z_Val_Required = False
        Me.txtPhrase2.Z_Val_ShowErrorIcon = False
        Me.txtPhrase2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPhrase2.Z_Val_ValidText = Nothing
        Me.txtPhrase2.ZColumnName = "Introduction_2"
        Me.txtPhrase2.ZControlId = 0
        Me.txtPhrase2.ZDataType = Nothing
        Me.txtPhrase2.ZIsKey = False
        Me.txtPhrase2.ZNotesMiscKey = False
        Me.txtPhrase2.ZScreenPartId = 0
        Me.txtPhrase2.ZTableName = Nothing
        '
        'txtPhrase1
        '
        Me.txtPhrase1.Location = New System.Drawing.Point(336, 65)
        Me.txtPhrase1.MaxLength = 1200
        Me.txtPhrase1.Multiline = True
        Me.txtPhrase1.Name = "txtPhrase1"
        Me.txtPhrase1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPhrase1.Size = New System.Drawing.Size(352, 50)
        Me.txtPhrase1.TabIndex = 3
        Me.txtPhrase1.Text = ""
        Me.txtPhrase1.Z_Val_FieldReference = Nothing
        Me.txtPhrase1.Z_Val_MaskEdit = ""
        Me.txtPhrase1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.txtPhrase1.Z_Val_Required = False
        Me.txtPhrase1.Z_Val_ShowErrorIcon = False
        Me.txtPhrase1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPhrase1.Z_Val_ValidText = Nothing
        Me.txtPhrase1.ZColumnName = "Introduction_1"
        Me.txtPhrase1.ZControlId = 0
        Me.txtPhrase1.ZDataType = Nothing
        Me.txtPhrase1.ZIsKey = False
        Me.txtPhrase1.ZNotesMiscKey = False
        Me.txtPhrase1.ZScreenPartId = 0
        Me.txtPhrase1.ZTableName = Nothing
        '
        'txtIntroductionType
        '
        Me.txtIntroductionType.BackColor = System.Drawing.Color.White
        Me.txtIntroductionType.Location = New System.Drawing.Point(200, 5)
        Me.txtIntroductionType.MaxLength = 20
        Me.txtIntroductionType.Name = "txtIntroductionType"
        Me.txtIntroductionType.ReadOnly = True
        Me.txtIntroductionType.Size = New System.Drawing.Size(344, 24)
        Me.txtIntroductionType.TabIndex = 1
        Me.txtIntroductionType.Text = ""
        Me.txtIntroductionType.Z_Val_FieldReference = Nothing
        Me.txtIntroductionType.Z_Val_MaskEdit = ""
        Me.txtIntroductionType.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.txtIntroductionType.Z_Val_Required = False
        Me.txtIntroductionType.Z_Val_ShowErrorIcon = False
        Me.txtIntroductionType.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtIntroductionType.Z_Val_ValidText = Nothing
        Me.txtIntroductionType.ZColumnName = ""
        Me.txtIntroductionType.ZControlId = 0
        Me.txtIntroductionType.ZDataType = ""
        Me.txtIntroductionType.ZIsKey = False
        Me.txtIntroductionType.ZNotesMiscKey = False
        Me.txtIntroductionType.ZScreenPartId = 0
        Me.txtIntroductionType.ZTableName = Nothing
        '
        'txtIntroductionId
        '
        Me.txtIntroductionId.Location = New System.Drawing.Point(576, 35)
        Me.txtIntroductionId.MaxLength = 14
        Me.txtIntroductionId.Name = "txtIntroductionId"
        Me.txtIntroductionId.Size = New System.Drawing.Size(112, 24)
        Me.txtIntroductionId.TabIndex = 18
        Me.txtIntroductionId.Text = ""
        Me.txtIntroductionId.Visible = False
        Me.txtIntroductionId.Z_Val_FieldReference = Nothing
        Me.txtIntroductionId.Z_Val_MaskEdit = ""
        Me.txtIntroductionId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.txtIntroductionId.Z_Val_Required = False
        Me.txtIntroductionId.Z_Val_ShowErrorIcon = False
        Me.txtIntroductionId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtIntroductionId.Z_Val_ValidText = Nothing
        Me.txtIntroductionId.ZColumnName = "Introduction_id"
        Me.txtIntroductionId.ZControlId = 0
        Me.txtIntroductionId.ZDataType = "Number"
        Me.txtIntroductionId.ZIsKey = True
        Me.txtIntroductionId.ZNotesMiscKey = False
        Me.txtIntroductionId.ZScreenPartId = 0
        Me.txtIntroductionId.ZTableName = Nothing
        '
        'SwTextBox1
        '
        Me.SwTextBox1.Location = New System.Drawing.Point(336, 165)
        Me.SwTextBox1.MaxLength = 1200
        Me.SwTextBox1.Multiline = True
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox1.Size = New System.Drawing.Size(352, 50)
        Me.SwTextBox1.TabIndex = 7
        Me.SwTextBox1.Text = ""
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "Introduction_3"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwTextBox2
        '
        Me.SwTextBox2.Location = New System.Drawing.Point(336, 215)
        Me.SwTextBox2.MaxLength = 1200
        Me.SwTextBox2.Multiline = True
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox2.Size = New System.Drawing.Size(352, 50)
        Me.SwTextBox2.TabIndex = 9
        Me.SwTextBox2.Text = ""
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "Introduction_4"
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
        Me.SwLabel4.Location = New System.Drawing.Point(88, 165)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel4.TabIndex = 6
        Me.SwLabel4.Text = "Phrase 3:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(88, 215)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.TabIndex = 9
        Me.SwLabel5.Text = "Phrase 4:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox3
        '
        Me.SwTextBox3.Location = New System.Drawing.Point(336, 265)
        Me.SwTextBox3.MaxLength = 1200
        Me.SwTextBox3.Multiline = True
        Me.SwTextBox3.Name = "SwTextBox3"
        Me.SwTextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox3.Size = New System.Drawing.Size(352, 50)
        Me.SwTextBox3.TabIndex = 11
        Me.SwTextBox3.Text = ""
        Me.SwTextBox3.Z_Val_FieldReference = Nothing
        Me.SwTextBox3.Z_Val_MaskEdit = ""
        Me.SwTextBox3.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox3.Z_Val_Required = False
        Me.SwTextBox3.Z_Val_ShowErrorIcon = False
        Me.SwTextBox3.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox3.Z_Val_ValidText = Nothing
        Me.SwTextBox3.ZColumnName = "Introduction_5"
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
        Me.SwLabel6.Location = New System.Drawing.Point(88, 265)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel6.TabIndex = 12
        Me.SwLabel6.Text = "Phrase 5:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(232, 500)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel10.TabIndex = 39
        Me.SwLabel10.Text = "he/she (lower case)"
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(232, 475)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel9.TabIndex = 38
        Me.SwLabel9.Text = "his/her (lower case)"
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(232, 450)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel8.TabIndex = 37
        Me.SwLabel8.Text = "He/She (upper case)"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(232, 425)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel7.TabIndex = 36
        Me.SwLabel7.Text = "His/Her (upper case)"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel20
        '
        Me.SwLabel20.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel20.Location = New System.Drawing.Point(232, 400)
        Me.SwLabel20.Name = "SwLabel20"
        Me.SwLabel20.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel20.TabIndex = 35
        Me.SwLabel20.Text = "Title && Last Name"
        Me.SwLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel21
        '
        Me.SwLabel21.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel21.Location = New System.Drawing.Point(232, 375)
        Me.SwLabel21.Name = "SwLabel21"
        Me.SwLabel21.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel21.TabIndex = 34
        Me.SwLabel21.Text = "First && Last Name"
        Me.SwLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Location = New System.Drawing.Point(232, 350)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel22.TabIndex = 33
        Me.SwLabel22.Text = "First Name"
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel23
        '
        Me.SwLabel23.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel23.Location = New System.Drawing.Point(200, 320)
        Me.SwLabel23.Name = "SwLabel23"
        Me.SwLabel23.Size = New System.Drawing.Size(160, 24)
        Me.SwLabel23.TabIndex = 32
        Me.SwLabel23.Text = "Available Variables:"
        Me.SwLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox4
        '
        Me.SwTextBox4.BackColor = System.Drawing.Color.White
        Me.SwTextBox4.Location = New System.Drawing.Point(200, 65)
        Me.SwTextBox4.MaxLength = 20
        Me.SwTextBox4.Name = "SwTextBox4"
        Me.SwTextBox4.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox4.TabIndex = 2
        Me.SwTextBox4.Text = ""
        Me.SwTextBox4.Z_Val_FieldReference = Nothing
        Me.SwTextBox4.Z_Val_MaskEdit = ""
        Me.SwTextBox4.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox4.Z_Val_Required = False
        Me.SwTextBox4.Z_Val_ShowErrorIcon = False
        Me.SwTextBox4.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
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
        Me.SwTextBox5.Location = New System.Drawing.Point(200, 115)
        Me.SwTextBox5.MaxLength = 20
        Me.SwTextBox5.Name = "SwTextBox5"
        Me.SwTextBox5.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox5.TabIndex = 4
        Me.SwTextBox5.Text = ""
        Me.SwTextBox5.Z_Val_FieldReference = Nothing
        Me.SwTextBox5.Z_Val_MaskEdit = ""
        Me.SwTextBox5.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox5.Z_Val_Required = False
        Me.SwTextBox5.Z_Val_ShowErrorIcon = False
        Me.SwTextBox5.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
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
        Me.SwTextBox6.Location = New System.Drawing.Point(200, 265)
        Me.SwTextBox6.MaxLength = 20
        Me.SwTextBox6.Name = "SwTextBox6"
        Me.SwTextBox6.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox6.TabIndex = 10
        Me.SwTextBox6.Text = ""
        Me.SwTextBox6.Z_Val_FieldReference = Nothing
        Me.SwTextBox6.Z_Val_MaskEdit = ""
        Me.SwTextBox6.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox6.Z_Val_Required = False
        Me.SwTextBox6.Z_Val_ShowErrorIcon = False
        Me.SwTextBox6.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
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
        Me.SwTextBox7.Location = New System.Drawing.Point(200, 215)
        Me.SwTextBox7.MaxLength = 20
        Me.SwTextBox7.Name = "SwTextBox7"
        Me.SwTextBox7.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox7.TabIndex = 8
        Me.SwTextBox7.Text = ""
        Me.SwTextBox7.Z_Val_FieldReference = Nothing
        Me.SwTextBox7.Z_Val_MaskEdit = ""
        Me.SwTextBox7.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox7.Z_Val_Required = False
        Me.SwTextBox7.Z_Val_ShowErrorIcon = False
        Me.SwTextBox7.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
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
        Me.SwTextBox8.Location = New System.Drawing.Point(200, 165)
        Me.SwTextBox8.MaxLength = 20
        Me.SwTextBox8.Name = "SwTextBox8"
        Me.SwTextBox8.Size = New System.Drawing.Size(128, 24)
        Me.SwTextBox8.TabIndex = 6
        Me.SwTextBox8.Text = ""
        Me.SwTextBox8.Z_Val_FieldReference = Nothing
        Me.SwTextBox8.Z_Val_MaskEdit = ""
        Me.SwTextBox8.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.SwTextBox8.Z_Val_Required = False
        Me.SwTextBox8.Z_Val_ShowErrorIcon = False
        Me.SwTextBox8.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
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
        'txtIntroductionTypeId
        '
        Me.txtIntroductionTypeId.Location = New System.Drawing.Point(456, 35)
        Me.txtIntroductionTypeId.MaxLength = 14
        Me.txtIntroductionTypeId.Name = "txtIntroductionTypeId"
        Me.txtIntroductionTypeId.Size = New System.Drawing.Size(112, 24)
        Me.txtIntroductionTypeId.TabIndex = 49
        Me.txtIntroductionTypeId.Text = ""
        Me.txtIntroductionTypeId.Visible = False
        Me.txtIntroductionTypeId.Z_Val_FieldReference = Nothing
        Me.txtIntroductionTypeId.Z_Val_MaskEdit = ""
        Me.txtIntroductionTypeId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NotSet
        Me.txtIntroductionTypeId.Z_Val_Required = False
        Me.txtIntroductionTypeId.Z_Val_ShowErrorIcon = False
        Me.txtIntroductionTypeId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtIntroductionTypeId.Z_Val_ValidText = Nothing
        Me.txtIntroductionTypeId.ZColumnName = "Introduction_type_id"
        Me.txtIntroductionTypeId.ZControlId = 0
        Me.txtIntroductionTypeId.ZDataType = "Number"
        Me.txtIntroductionTypeId.ZIsKey = True
        Me.txtIntroductionTypeId.ZNotesMiscKey = False
        Me.txtIntroductionTypeId.ZScreenPartId = 0
        Me.txtIntroductionTypeId.ZTableName = Nothing
        '
        'SwLabel25
        '
        Me.SwLabel25.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel25.Location = New System.Drawing.Point(88, 10)
        Me.SwLabel25.Name = "SwLabel25"
        Me.SwLabel25.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel25.TabIndex = 0
        Me.SwLabel25.Text = "Type:"
        Me.SwLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel26
        '
        Me.SwLabel26.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel26.Location = New System.Drawing.Point(232, 575)
        Me.SwLabel26.Name = "SwLabel26"
        Me.SwLabel26.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel26.TabIndex = 51
        Me.SwLabel26.Text = "Accident Date"
        Me.SwLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel27
        '
        Me.SwLabel27.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel27.Location = New System.Drawing.Point(232, 550)
        Me.SwLabel27.Name = "SwLabel27"
        Me.SwLabel27.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel27.TabIndex = 50
        Me.SwLabel27.Text = "Visit Date"
        Me.SwLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LnkHisHer
        '
        Me.LnkHisHer.BackColor = System.Drawing.Color.Transparent
        Me.LnkHisHer.Location = New System.Drawing.Point(436, 425)
        Me.LnkHisHer.Name = "LnkHisHer"
        Me.LnkHisHer.Size = New System.Drawing.Size(128, 20)
        Me.LnkHisHer.TabIndex = 81
        Me.LnkHisHer.TabStop = True
        Me.LnkHisHer.Text = "<His/Her>"
        '
        'LnkhesheLower
        '
        Me.LnkhesheLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhesheLower.Location = New System.Drawing.Point(436, 500)
        Me.LnkhesheLower.Name = "LnkhesheLower"
        Me.LnkhesheLower.Size = New System.Drawing.Size(128, 20)
        Me.LnkhesheLower.TabIndex = 80
        Me.LnkhesheLower.TabStop = True
        Me.LnkhesheLower.Text = "<he/she>"
        '
        'LnkHeShe
        '
        Me.LnkHeShe.BackColor = System.Drawing.Color.Transparent
        Me.LnkHeShe.Location = New System.Drawing.Point(436, 450)
        Me.LnkHeShe.Name = "LnkHeShe"
        Me.LnkHeShe.Size = New System.Drawing.Size(128, 20)
        Me.LnkHeShe.TabIndex = 79
        Me.LnkHeShe.TabStop = True
        Me.LnkHeShe.Text = "<He/She>"
        '
        'LnkTitleLastName
        '
        Me.LnkTitleLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkTitleLastName.Location = New System.Drawing.Point(436, 400)
        Me.LnkTitleLastName.Name = "LnkTitleLastName"
        Me.LnkTitleLastName.Size = New System.Drawing.Size(128, 20)
        Me.LnkTitleLastName.TabIndex = 78
        Me.LnkTitleLastName.TabStop = True
        Me.LnkTitleLastName.Text = "<TitleLastName>"
        '
        'LnkFirstLastName
        '
        Me.LnkFirstLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstLastName.Location = New System.Drawing.Point(436, 375)
        Me.LnkFirstLastName.Name = "LnkFirstLastName"
        Me.LnkFirstLastName.Size = New System.Drawing.Size(128, 20)
        Me.LnkFirstLastName.TabIndex = 77
        Me.LnkFirstLastName.TabStop = True
        Me.LnkFirstLastName.Text = "<FirstLastName>"
        '
        'LnkFirstName
        '
        Me.LnkFirstName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstName.Location = New System.Drawing.Point(436, 350)
        Me.LnkFirstName.Name = "LnkFirstName"
        Me.LnkFirstName.Size = New System.Drawing.Size(128, 20)
        Me.LnkFirstName.TabIndex = 76
        Me.LnkFirstName.TabStop = True
        Me.LnkFirstName.Text = "<FirstName>"
        '
        'LnkhisherLower
        '
        Me.LnkhisherLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhisherLower.Location = New System.Drawing.Point(436, 475)
        Me.LnkhisherLower.Name = "LnkhisherLower"
        Me.LnkhisherLower.Size = New System.Drawing.Size(128, 20)
        Me.LnkhisherLower.TabIndex = 75
        Me.LnkhisherLower.TabStop = True
        Me.LnkhisherLower.Text = "<his/her>"
        '
        'LnkAccidentDate
        '
        Me.LnkAccidentDate.BackColor = System.Drawing.Color.Transparent
        Me.LnkAccidentDate.Location = New System.Drawing.Point(436, 575)
        Me.LnkAccidentDate.Name = "LnkAccidentDate"
        Me.LnkAccidentDate.Size = New System.Drawing.Size(128, 20)
        Me.LnkAccidentDate.TabIndex = 82
        Me.LnkAccidentDate.TabStop = True
        Me.LnkAccidentDate.Text = "<AccidentDate>"
        '
        'LnkVisitDate
        '
        Me.LnkVisitDate.BackColor = System.Drawing.Color.Transparent
        Me.LnkVisitDate.Location = New System.Drawing.Point(436, 550)
        Me.LnkVisitDate.Name = "LnkVisitDate"
        Me.LnkVisitDate.Size = New System.Drawing.Size(128, 20)
        Me.LnkVisitDate.TabIndex = 83
        Me.LnkVisitDate.TabStop = True
        Me.LnkVisitDate.Text = "<VisitDate>"
        '
        'lnkhimherlower
        '
        Me.lnkhimherlower.BackColor = System.Drawing.Color.Transparent
        Me.lnkhimherlower.Location = New System.Drawing.Point(436, 525)
        Me.lnkhimherlower.Name = "lnkhimherlower"
        Me.lnkhimherlower.Size = New System.Drawing.Size(128, 20)
        Me.lnkhimherlower.TabIndex = 85
        Me.lnkhimherlower.TabStop = True
        Me.lnkhimherlower.Text = "<him/her>"
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(232, 525)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(160, 20)
        Me.SwLabel11.TabIndex = 84
        Me.SwLabel11.Text = "him/her (lower case)"
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IntroductionPhrasesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(698, 598)
        Me.Controls.Add(Me.lnkhimherlower)
        Me.Controls.Add(Me.SwLabel11)
        Me.Controls.Add(Me.LnkVisitDate)
        Me.Controls.Add(Me.LnkAccidentDate)
        Me.Controls.Add(Me.LnkHisHer)
        Me.Controls.Add(Me.LnkhesheLower)
        Me.Controls.Add(Me.LnkHeShe)
        Me.Controls.Add(Me.LnkTitleLastName)
        Me.Controls.Add(Me.LnkFirstLastName)
        Me.Controls.Add(Me.LnkFirstName)
        Me.Controls.Add(Me.LnkhisherLower)
        Me.Controls.Add(Me.SwLabel26)
        Me.Controls.Add(Me.SwLabel27)
        Me.Controls.Add(Me.SwLabel25)
        Me.Controls.Add(Me.txtIntroductionTypeId)
        Me.Controls.Add(Me.SwLabel24)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.SwTextBox8)
        Me.Controls.Add(Me.SwTextBox7)
        Me.Controls.Add(Me.SwTextBox6)
        Me.Controls.Add(Me.SwTextBox5)
        Me.Controls.Add(Me.SwTextBox4)
        Me.Controls.Add(Me.SwLabel10)
        Me.Controls.Add(Me.SwLabel9)
        Me.Controls.Add(Me.SwLabel8)
        Me.Controls.Add(Me.SwLabel7)
        Me.Controls.Add(Me.SwLabel20)
        Me.Controls.Add(Me.SwLabel21)
        Me.Controls.Add(Me.SwLabel22)
        Me.Controls.Add(Me.SwLabel23)
        Me.Controls.Add(Me.SwTextBox3)
        Me.Controls.Add(Me.SwLabel6)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwTextBox2)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.SwLabel5)
        Me.Controls.Add(Me.txtIntroductionId)
        Me.Controls.Add(Me.txtIntroductionType)
        Me.Controls.Add(Me.txtPhrase1)
        Me.Controls.Add(Me.txtPhrase2)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "IntroductionPhrasesEdit"
        Me.Text = "Introduction Phrases Edit"
        Me.ZScreenId = 527
        Me.ZTableName = "introduction_phrases"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtPhrase2, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtPhrase1, 0)
        Me.Controls.SetChildIndex(Me.txtIntroductionType, 0)
        Me.Controls.SetChildIndex(Me.txtIntroductionId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel5, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox2, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel6, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox3, 0)
        Me.Controls.SetChildIndex(Me.SwLabel23, 0)
        Me.Controls.SetChildIndex(Me.SwLabel22, 0)
        Me.Controls.SetChildIndex(Me.SwLabel21, 0)
        Me.Controls.SetChildIndex(Me.SwLabel20, 0)
        Me.Controls.SetChildIndex(Me.SwLabel7, 0)
        Me.Controls.SetChildIndex(Me.SwLabel8, 0)
        Me.Controls.SetChildIndex(Me.SwLabel9, 0)
        Me.Controls.SetChildIndex(Me.SwLabel10, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox5, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox6, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox7, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox8, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.SwLabel24, 0)
        Me.Controls.SetChildIndex(Me.txtIntroductionTypeId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel25, 0)
        Me.Controls.SetChildIndex(Me.SwLabel27, 0)
        Me.Controls.SetChildIndex(Me.SwLabel26, 0)
        Me.Controls.SetChildIndex(Me.LnkhisherLower, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstName, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkTitleLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkHeShe, 0)
        Me.Controls.SetChildIndex(Me.LnkhesheLower, 0)
        Me.Controls.SetChildIndex(Me.LnkHisHer, 0)
        Me.Controls.SetChildIndex(Me.LnkAccidentDate, 0)
        Me.Controls.SetChildIndex(Me.LnkVisitDate, 0)
        Me.Controls.SetChildIndex(Me.SwLabel11, 0)
        Me.Controls.SetChildIndex(Me.lnkhimherlower, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
