<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacilitiesEdit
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
    Friend WithEvents lblFacility As System.Windows.Forms.Label
    Friend WithEvents lblApp As System.Windows.Forms.Label
    Friend WithEvents txtFacility As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtApp As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtID As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFTPPort As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFTPUser As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFTPHost As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblUserName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblHostName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblPort As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtFTPPassword As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblPassword As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cbFTPPassive As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents cbFTPAnonymous As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents txtEMTo As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblTo As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents Panel3 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents rbNone As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbExplicit As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents rbImplicit As Melralin.Solutions.swWindowControls.swRadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFacility = New System.Windows.Forms.Label
        Me.lblApp = New System.Windows.Forms.Label
        Me.txtFacility = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtID = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtApp = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtFTPPort = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtFTPUser = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtFTPHost = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblUserName = New Melralin.Solutions.swWindowControls.swLabel
        Me.lblHostName = New Melralin.Solutions.swWindowControls.swLabel
        Me.lblPort = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtFTPPassword = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblPassword = New Melralin.Solutions.swWindowControls.swLabel
        Me.cbFTPPassive = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.cbFTPAnonymous = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.txtEMTo = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblTo = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.rbNone = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.Panel3 = New Melralin.Solutions.swWindowControls.swPanel
        Me.rbImplicit = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbExplicit = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 512)
        '
        'lblFacility
        '
        Me.lblFacility.Location = New System.Drawing.Point(88, 16)
        Me.lblFacility.Name = "lblFacility"
        Me.lblFacility.Size = New System.Drawing.Size(88, 23)
        Me.lblFacility.TabIndex = 10
        Me.lblFacility.Text = "Facility:"
        '
        'lblApp
        '
        Me.lblApp.Location = New System.Drawing.Point(88, 48)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(160, 23)
        Me.lblApp.TabIndex = 17
        Me.lblApp.Text = "Receiving Application:"
        '
        'txtFacility
        '
        Me.txtFacility.Location = New System.Drawing.Point(304, 16)
        Me.txtFacility.MaxLength = 50
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(312, 24)
        Me.txtFacility.TabIndex = 30
        Me.txtFacility.Z_Val_FieldReference = Nothing
        Me.txtFacility.Z_Val_MaskEdit = ""
        Me.txtFacility.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFacility.Z_Val_Required = False
        Me.txtFacility.Z_Val_ShowErrorIcon = False
        Me.txtFacility.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtFacility.Z_Val_ValidText = Nothing
        Me.txtFacility.ZColumnName = "facility_name"
        Me.txtFacility.ZControlId = 0
        Me.txtFacility.ZDataType = ""
        Me.txtFacility.ZIsKey = False
        Me.txtFacility.ZNotesMiscKey = False
        Me.txtFacility.ZScreenPartId = 0
        Me.txtFacility.ZTableName = ""
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(576, 416)
        Me.txtID.MaxLength = 100
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(48, 24)
        Me.txtID.TabIndex = 39
        Me.txtID.Visible = False
        Me.txtID.Z_Val_FieldReference = Nothing
        Me.txtID.Z_Val_MaskEdit = ""
        Me.txtID.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtID.Z_Val_Required = False
        Me.txtID.Z_Val_ShowErrorIcon = False
        Me.txtID.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtID.Z_Val_ValidText = Nothing
        Me.txtID.ZColumnName = "facility_id"
        Me.txtID.ZControlId = 0
        Me.txtID.ZDataType = ""
        Me.txtID.ZIsKey = True
        Me.txtID.ZNotesMiscKey = False
        Me.txtID.ZScreenPartId = 0
        Me.txtID.ZTableName = ""
        '
        'txtApp
        '
        Me.txtApp.Location = New System.Drawing.Point(304, 48)
        Me.txtApp.MaxLength = 50
        Me.txtApp.Name = "txtApp"
        Me.txtApp.Size = New System.Drawing.Size(312, 24)
        Me.txtApp.TabIndex = 42
        Me.txtApp.Z_Val_FieldReference = Nothing
        Me.txtApp.Z_Val_MaskEdit = ""
        Me.txtApp.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtApp.Z_Val_Required = False
        Me.txtApp.Z_Val_ShowErrorIcon = False
        Me.txtApp.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtApp.Z_Val_ValidText = Nothing
        Me.txtApp.ZColumnName = "facility_app"
        Me.txtApp.ZControlId = 0
        Me.txtApp.ZDataType = ""
        Me.txtApp.ZIsKey = False
        Me.txtApp.ZNotesMiscKey = False
        Me.txtApp.ZScreenPartId = 0
        Me.txtApp.ZTableName = ""
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(88, 80)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(200, 23)
        Me.lblCode.TabIndex = 43
        Me.lblCode.Text = "Facility Assigned Code:"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(304, 80)
        Me.txtCode.MaxLength = 50
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(312, 24)
        Me.txtCode.TabIndex = 44
        Me.txtCode.Z_Val_FieldReference = Nothing
        Me.txtCode.Z_Val_MaskEdit = ""
        Me.txtCode.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtCode.Z_Val_Required = False
        Me.txtCode.Z_Val_ShowErrorIcon = False
        Me.txtCode.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtCode.Z_Val_ValidText = Nothing
        Me.txtCode.ZColumnName = "facility_code"
        Me.txtCode.ZControlId = 0
        Me.txtCode.ZDataType = ""
        Me.txtCode.ZIsKey = False
        Me.txtCode.ZNotesMiscKey = False
        Me.txtCode.ZScreenPartId = 0
        Me.txtCode.ZTableName = ""
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(304, 112)
        Me.txtDescription.MaxLength = 300
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(312, 104)
        Me.txtDescription.TabIndex = 45
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "facility_description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = ""
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = ""
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(88, 112)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(200, 23)
        Me.lblDescription.TabIndex = 46
        Me.lblDescription.Text = "Facility Description:"
        '
        'txtFTPPort
        '
        Me.txtFTPPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPPort.Location = New System.Drawing.Point(536, 232)
        Me.txtFTPPort.MaxLength = 30
        Me.txtFTPPort.Name = "txtFTPPort"
        Me.txtFTPPort.Size = New System.Drawing.Size(48, 24)
        Me.txtFTPPort.TabIndex = 84
        Me.txtFTPPort.Text = "21"
        Me.txtFTPPort.Z_Val_FieldReference = Nothing
        Me.txtFTPPort.Z_Val_MaskEdit = ""
        Me.txtFTPPort.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFTPPort.Z_Val_Required = False
        Me.txtFTPPort.Z_Val_ShowErrorIcon = False
        Me.txtFTPPort.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtFTPPort.Z_Val_ValidText = ""
        Me.txtFTPPort.ZColumnName = "ftp_port"
        Me.txtFTPPort.ZControlId = 1
        Me.txtFTPPort.ZDataType = Nothing
        Me.txtFTPPort.ZIsKey = False
        Me.txtFTPPort.ZNotesMiscKey = False
        Me.txtFTPPort.ZScreenPartId = 0
        Me.txtFTPPort.ZTableName = Nothing
        '
        'txtFTPUser
        '
        Me.txtFTPUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPUser.Location = New System.Drawing.Point(304, 264)
        Me.txtFTPUser.MaxLength = 30
        Me.txtFTPUser.Name = "txtFTPUser"
        Me.txtFTPUser.Size = New System.Drawing.Size(176, 24)
        Me.txtFTPUser.TabIndex = 78
        Me.txtFTPUser.Z_Val_FieldReference = Nothing
        Me.txtFTPUser.Z_Val_MaskEdit = ""
        Me.txtFTPUser.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFTPUser.Z_Val_Required = False
        Me.txtFTPUser.Z_Val_ShowErrorIcon = False
        Me.txtFTPUser.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtFTPUser.Z_Val_ValidText = Nothing
        Me.txtFTPUser.ZColumnName = "ftp_user"
        Me.txtFTPUser.ZControlId = 1
        Me.txtFTPUser.ZDataType = Nothing
        Me.txtFTPUser.ZIsKey = False
        Me.txtFTPUser.ZNotesMiscKey = False
        Me.txtFTPUser.ZScreenPartId = 0
        Me.txtFTPUser.ZTableName = Nothing
        '
        'txtFTPHost
        '
        Me.txtFTPHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPHost.Location = New System.Drawing.Point(304, 232)
        Me.txtFTPHost.MaxLength = 30
        Me.txtFTPHost.Name = "txtFTPHost"
        Me.txtFTPHost.Size = New System.Drawing.Size(176, 24)
        Me.txtFTPHost.TabIndex = 77
        Me.txtFTPHost.Z_Val_FieldReference = Nothing
        Me.txtFTPHost.Z_Val_MaskEdit = ""
        Me.txtFTPHost.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFTPHost.Z_Val_Required = False
        Me.txtFTPHost.Z_Val_ShowErrorIcon = False
        Me.txtFTPHost.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtFTPHost.Z_Val_ValidText = Nothing
        Me.txtFTPHost.ZColumnName = "ftp_host"
        Me.txtFTPHost.ZControlId = 1
        Me.txtFTPHost.ZDataType = Nothing
        Me.txtFTPHost.ZIsKey = False
        Me.txtFTPHost.ZNotesMiscKey = False
        Me.txtFTPHost.ZScreenPartId = 0
        Me.txtFTPHost.ZTableName = Nothing
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.Color.Transparent
        Me.lblUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(88, 264)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(144, 31)
        Me.lblUserName.TabIndex = 81
        Me.lblUserName.Text = "FTP User Name:"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUserName.ZControlId = 0
        '
        'lblHostName
        '
        Me.lblHostName.BackColor = System.Drawing.Color.Transparent
        Me.lblHostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHostName.Location = New System.Drawing.Point(88, 232)
        Me.lblHostName.Name = "lblHostName"
        Me.lblHostName.Size = New System.Drawing.Size(144, 31)
        Me.lblHostName.TabIndex = 80
        Me.lblHostName.Text = "FTP Host Name:"
        Me.lblHostName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHostName.ZControlId = 0
        '
        'lblPort
        '
        Me.lblPort.BackColor = System.Drawing.Color.Transparent
        Me.lblPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPort.Location = New System.Drawing.Point(488, 232)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(40, 31)
        Me.lblPort.TabIndex = 83
        Me.lblPort.Text = "Port:"
        Me.lblPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPort.ZControlId = 0
        '
        'txtFTPPassword
        '
        Me.txtFTPPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPPassword.Location = New System.Drawing.Point(304, 296)
        Me.txtFTPPassword.MaxLength = 30
        Me.txtFTPPassword.Name = "txtFTPPassword"
        Me.txtFTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFTPPassword.Size = New System.Drawing.Size(176, 24)
        Me.txtFTPPassword.TabIndex = 79
        Me.txtFTPPassword.Z_Val_FieldReference = Nothing
        Me.txtFTPPassword.Z_Val_MaskEdit = ""
        Me.txtFTPPassword.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtFTPPassword.Z_Val_Required = False
        Me.txtFTPPassword.Z_Val_ShowErrorIcon = False
        Me.txtFTPPassword.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtFTPPassword.Z_Val_ValidText = Nothing
        Me.txtFTPPassword.ZColumnName = "ftp_password"
        Me.txtFTPPassword.ZControlId = 1
        Me.txtFTPPassword.ZDataType = Nothing
        Me.txtFTPPassword.ZIsKey = False
        Me.txtFTPPassword.ZNotesMiscKey = False
        Me.txtFTPPassword.ZScreenPartId = 0
        Me.txtFTPPassword.ZTableName = Nothing
        '
        'lblPassword
        '
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(88, 296)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(136, 31)
        Me.lblPassword.TabIndex = 82
        Me.lblPassword.Text = "FTP Password:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPassword.ZControlId = 0
        '
        'cbFTPPassive
        '
        Me.cbFTPPassive.BackColor = System.Drawing.Color.Transparent
        Me.cbFTPPassive.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFTPPassive.Location = New System.Drawing.Point(304, 352)
        Me.cbFTPPassive.Name = "cbFTPPassive"
        Me.cbFTPPassive.Size = New System.Drawing.Size(128, 24)
        Me.cbFTPPassive.TabIndex = 87
        Me.cbFTPPassive.Text = "Passive Mode"
        Me.cbFTPPassive.UseVisualStyleBackColor = False
        Me.cbFTPPassive.ZCheckedColor = CType(0, Byte)
        Me.cbFTPPassive.ZColumnName = "ftp_passive"
        Me.cbFTPPassive.ZControlId = 0
        Me.cbFTPPassive.ZDatabaseValue = Nothing
        Me.cbFTPPassive.ZIsKey = False
        Me.cbFTPPassive.ZSaveValue = "Y"
        Me.cbFTPPassive.ZTableName = Nothing
        '
        'cbFTPAnonymous
        '
        Me.cbFTPAnonymous.BackColor = System.Drawing.Color.Transparent
        Me.cbFTPAnonymous.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFTPAnonymous.Location = New System.Drawing.Point(304, 328)
        Me.cbFTPAnonymous.Name = "cbFTPAnonymous"
        Me.cbFTPAnonymous.Size = New System.Drawing.Size(112, 24)
        Me.cbFTPAnonymous.TabIndex = 86
        Me.cbFTPAnonymous.Text = "Anonymous"
        Me.cbFTPAnonymous.UseVisualStyleBackColor = False
        Me.cbFTPAnonymous.ZCheckedColor = CType(0, Byte)
        Me.cbFTPAnonymous.ZColumnName = "ftp_anonymous"
        Me.cbFTPAnonymous.ZControlId = 0
        Me.cbFTPAnonymous.ZDatabaseValue = Nothing
        Me.cbFTPAnonymous.ZIsKey = False
        Me.cbFTPAnonymous.ZSaveValue = "Y"
        Me.cbFTPAnonymous.ZTableName = Nothing
        '
        'txtEMTo
        '
        Me.txtEMTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMTo.Location = New System.Drawing.Point(304, 415)
        Me.txtEMTo.MaxLength = 40
        Me.txtEMTo.Name = "txtEMTo"
        Me.txtEMTo.Size = New System.Drawing.Size(320, 24)
        Me.txtEMTo.TabIndex = 91
        Me.txtEMTo.Z_Val_FieldReference = Nothing
        Me.txtEMTo.Z_Val_MaskEdit = ""
        Me.txtEMTo.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtEMTo.Z_Val_Required = False
        Me.txtEMTo.Z_Val_ShowErrorIcon = False
        Me.txtEMTo.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.txtEMTo.Z_Val_ValidText = Nothing
        Me.txtEMTo.ZColumnName = "mail_to"
        Me.txtEMTo.ZControlId = 1
        Me.txtEMTo.ZDataType = Nothing
        Me.txtEMTo.ZIsKey = False
        Me.txtEMTo.ZNotesMiscKey = False
        Me.txtEMTo.ZScreenPartId = 0
        Me.txtEMTo.ZTableName = Nothing
        '
        'lblTo
        '
        Me.lblTo.BackColor = System.Drawing.Color.Transparent
        Me.lblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.Location = New System.Drawing.Point(88, 408)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(128, 31)
        Me.lblTo.TabIndex = 90
        Me.lblTo.Text = "E-Mail Address:"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTo.ZControlId = 0
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel1.Location = New System.Drawing.Point(88, 328)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(136, 31)
        Me.SwLabel1.TabIndex = 92
        Me.SwLabel1.Text = "FTP Settings:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel2.Location = New System.Drawing.Point(88, 376)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(136, 31)
        Me.SwLabel2.TabIndex = 93
        Me.SwLabel2.Text = "FTP SSL Option:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'rbNone
        '
        Me.rbNone.BackColor = System.Drawing.Color.Transparent
        Me.rbNone.Location = New System.Drawing.Point(168, 0)
        Me.rbNone.Name = "rbNone"
        Me.rbNone.Size = New System.Drawing.Size(72, 32)
        Me.rbNone.TabIndex = 94
        Me.rbNone.Text = "None"
        Me.rbNone.UseVisualStyleBackColor = False
        Me.rbNone.ZCheckedColor = CType(0, Byte)
        Me.rbNone.ZColumnName = "ftp_secure_ssl"
        Me.rbNone.ZControlId = 0
        Me.rbNone.ZDatabaseValue = ""
        Me.rbNone.ZFamily = 1
        Me.rbNone.ZIsKey = False
        Me.rbNone.ZSaveValue = ""
        Me.rbNone.ZTableName = Nothing
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.rbImplicit)
        Me.Panel3.Controls.Add(Me.rbExplicit)
        Me.Panel3.Controls.Add(Me.rbNone)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(304, 376)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(248, 32)
        Me.Panel3.TabIndex = 95
        Me.Panel3.ZPanelType = Melralin.Solutions.swWindowControls.PanelRules.None
        '
        'rbImplicit
        '
        Me.rbImplicit.BackColor = System.Drawing.Color.Transparent
        Me.rbImplicit.Location = New System.Drawing.Point(0, 0)
        Me.rbImplicit.Name = "rbImplicit"
        Me.rbImplicit.Size = New System.Drawing.Size(80, 32)
        Me.rbImplicit.TabIndex = 96
        Me.rbImplicit.Text = "Implicit"
        Me.rbImplicit.UseVisualStyleBackColor = False
        Me.rbImplicit.ZCheckedColor = CType(0, Byte)
        Me.rbImplicit.ZColumnName = "ftp_secure_ssl"
        Me.rbImplicit.ZControlId = 0
        Me.rbImplicit.ZDatabaseValue = ""
        Me.rbImplicit.ZFamily = CType(0, Byte)
        Me.rbImplicit.ZIsKey = False
        Me.rbImplicit.ZSaveValue = ""
        Me.rbImplicit.ZTableName = Nothing
        '
        'rbExplicit
        '
        Me.rbExplicit.BackColor = System.Drawing.Color.Transparent
        Me.rbExplicit.Location = New System.Drawing.Point(88, 0)
        Me.rbExplicit.Name = "rbExplicit"
        Me.rbExplicit.Size = New System.Drawing.Size(80, 32)
        Me.rbExplicit.TabIndex = 95
        Me.rbExplicit.Text = "Explicit"
        Me.rbExplicit.UseVisualStyleBackColor = False
        Me.rbExplicit.ZCheckedColor = CType(0, Byte)
        Me.rbExplicit.ZColumnName = "ftp_secure_ssl"
        Me.rbExplicit.ZControlId = 0
        Me.rbExplicit.ZDatabaseValue = ""
        Me.rbExplicit.ZFamily = CType(0, Byte)
        Me.rbExplicit.ZIsKey = False
        Me.rbExplicit.ZSaveValue = ""
        Me.rbExplicit.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel3.Location = New System.Drawing.Point(88, 439)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(177, 31)
        Me.SwLabel3.TabIndex = 96
        Me.SwLabel3.Text = "FTP Upload Folder:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'SwTextBox1
        '
        Me.SwTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwTextBox1.Location = New System.Drawing.Point(304, 446)
        Me.SwTextBox1.MaxLength = 50
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.Size = New System.Drawing.Size(320, 24)
        Me.SwTextBox1.TabIndex = 97
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "ftp_upload_folder"
        Me.SwTextBox1.ZControlId = 1
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwTextBox2
        '
        Me.SwTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwTextBox2.Location = New System.Drawing.Point(304, 477)
        Me.SwTextBox2.MaxLength = 20
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.Size = New System.Drawing.Size(320, 24)
        Me.SwTextBox2.TabIndex = 99
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.Custom
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "ftp_prefix"
        Me.SwTextBox2.ZControlId = 1
        Me.SwTextBox2.ZDataType = Nothing
        Me.SwTextBox2.ZIsKey = False
        Me.SwTextBox2.ZNotesMiscKey = False
        Me.SwTextBox2.ZScreenPartId = 0
        Me.SwTextBox2.ZTableName = Nothing
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel4.Location = New System.Drawing.Point(88, 470)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(128, 31)
        Me.SwLabel4.TabIndex = 98
        Me.SwLabel4.Text = "FTP Prefix:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel4.ZControlId = 0
        '
        'FacilitiesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(626, 512)
        Me.Controls.Add(Me.SwTextBox2)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtFTPPassword)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.txtEMTo)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.txtFTPPort)
        Me.Controls.Add(Me.txtFTPUser)
        Me.Controls.Add(Me.txtFTPHost)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.lblHostName)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.cbFTPPassive)
        Me.Controls.Add(Me.cbFTPAnonymous)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtApp)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.txtFacility)
        Me.Controls.Add(Me.lblFacility)
        Me.Controls.Add(Me.lblApp)
        Me.Name = "FacilitiesEdit"
        Me.Text = "Edit External Entities"
        Me.ZTableName = "external_entities"
        Me.Controls.SetChildIndex(Me.lblApp, 0)
        Me.Controls.SetChildIndex(Me.lblFacility, 0)
        Me.Controls.SetChildIndex(Me.txtFacility, 0)
        Me.Controls.SetChildIndex(Me.txtID, 0)
        Me.Controls.SetChildIndex(Me.txtApp, 0)
        Me.Controls.SetChildIndex(Me.lblCode, 0)
        Me.Controls.SetChildIndex(Me.txtCode, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.cbFTPAnonymous, 0)
        Me.Controls.SetChildIndex(Me.cbFTPPassive, 0)
        Me.Controls.SetChildIndex(Me.lblPassword, 0)
        Me.Controls.SetChildIndex(Me.lblPort, 0)
        Me.Controls.SetChildIndex(Me.lblHostName, 0)
        Me.Controls.SetChildIndex(Me.lblUserName, 0)
        Me.Controls.SetChildIndex(Me.txtFTPHost, 0)
        Me.Controls.SetChildIndex(Me.txtFTPUser, 0)
        Me.Controls.SetChildIndex(Me.txtFTPPort, 0)
        Me.Controls.SetChildIndex(Me.lblTo, 0)
        Me.Controls.SetChildIndex(Me.txtEMTo, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.Panel3, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtFTPPassword, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox2, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
