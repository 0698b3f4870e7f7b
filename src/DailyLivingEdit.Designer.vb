<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DailyLivingEdit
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents SwLabel1 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel3 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtDescription As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents txtAlternateCode As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents txtDlaId As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox1 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox2 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel5 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox3 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox4 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel6 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel7 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel8 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtLanguageId As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents txtScreenId As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents txtArea As melralin.solutions.swWindowControls.swTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SwLabel1 = New melralin.solutions.swWindowControls.swLabel
        Me.SwLabel2 = New melralin.solutions.swWindowControls.swLabel
        Me.txtDescription = New melralin.solutions.swWindowControls.swTextBox
        Me.txtAlternateCode = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New melralin.solutions.swWindowControls.swLabel
        Me.txtArea = New melralin.solutions.swWindowControls.swTextBox
        Me.txtDlaId = New melralin.solutions.swWindowControls.swTextBox
        Me.SwTextBox1 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwTextBox2 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New melralin.solutions.swWindowControls.swLabel
        Me.SwLabel5 = New melralin.solutions.swWindowControls.swLabel
        Me.SwTextBox3 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwTextBox4 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel6 = New melralin.solutions.swWindowControls.swLabel
        Me.SwLabel7 = New melralin.solutions.swWindowControls.swLabel
        Me.SwLabel8 = New melralin.solutions.swWindowControls.swLabel
        Me.txtLanguageId = New melralin.solutions.swWindowControls.swTextBox
        Me.txtScreenId = New melralin.solutions.swWindowControls.swTextBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 440)
        Me.pnlStandard.TabIndex = 6
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 112)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel1.TabIndex = 4
        Me.SwLabel1.Text = "Option 2:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 56)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel2.TabIndex = 2
        Me.SwLabel2.Text = "Option 1:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(200, 104)
        Me.txtDescription.MaxLength = 150
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(488, 48)
        Me.txtDescription.TabIndex = 6
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "statement_2"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'txtAlternateCode
        '
        Me.txtAlternateCode.Location = New System.Drawing.Point(200, 48)
        Me.txtAlternateCode.MaxLength = 150
        Me.txtAlternateCode.Multiline = True
        Me.txtAlternateCode.Name = "txtAlternateCode"
        Me.txtAlternateCode.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAlternateCode.Size = New System.Drawing.Size(488, 48)
        Me.txtAlternateCode.TabIndex = 3
        Me.txtAlternateCode.Z_Val_FieldReference = Nothing
        Me.txtAlternateCode.Z_Val_MaskEdit = ""
        Me.txtAlternateCode.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtAlternateCode.Z_Val_Required = False
        Me.txtAlternateCode.Z_Val_ShowErrorIcon = False
        Me.txtAlternateCode.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.txtAlternateCode.Z_Val_ValidText = Nothing
        Me.txtAlternateCode.ZColumnName = "statement_1"
        Me.txtAlternateCode.ZControlId = 0
        Me.txtAlternateCode.ZDataType = Nothing
        Me.txtAlternateCode.ZIsKey = False
        Me.txtAlternateCode.ZNotesMiscKey = False
        Me.txtAlternateCode.ZScreenPartId = 0
        Me.txtAlternateCode.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 16)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel3.TabIndex = 0
        Me.SwLabel3.Text = "Area:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'txtArea
        '
        Me.txtArea.BackColor = System.Drawing.Color.White
        Me.txtArea.Location = New System.Drawing.Point(200, 16)
        Me.txtArea.MaxLength = 20
        Me.txtArea.Name = "txtArea"
        Me.txtArea.ReadOnly = True
        Me.txtArea.Size = New System.Drawing.Size(368, 24)
        Me.txtArea.TabIndex = 1
        Me.txtArea.Z_Val_FieldReference = Nothing
        Me.txtArea.Z_Val_MaskEdit = ""
        Me.txtArea.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtArea.Z_Val_Required = False
        Me.txtArea.Z_Val_ShowErrorIcon = False
        Me.txtArea.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.txtArea.Z_Val_ValidText = Nothing
        Me.txtArea.ZColumnName = ""
        Me.txtArea.ZControlId = 0
        Me.txtArea.ZDataType = ""
        Me.txtArea.ZIsKey = False
        Me.txtArea.ZNotesMiscKey = False
        Me.txtArea.ZScreenPartId = 0
        Me.txtArea.ZTableName = Nothing
        '
        'txtDlaId
        '
        Me.txtDlaId.Location = New System.Drawing.Point(576, 16)
        Me.txtDlaId.MaxLength = 14
        Me.txtDlaId.Name = "txtDlaId"
        Me.txtDlaId.Size = New System.Drawing.Size(112, 24)
        Me.txtDlaId.TabIndex = 7
        Me.txtDlaId.Visible = False
        Me.txtDlaId.Z_Val_FieldReference = Nothing
        Me.txtDlaId.Z_Val_MaskEdit = ""
        Me.txtDlaId.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDlaId.Z_Val_Required = False
        Me.txtDlaId.Z_Val_ShowErrorIcon = False
        Me.txtDlaId.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.txtDlaId.Z_Val_ValidText = Nothing
        Me.txtDlaId.ZColumnName = "dla_id"
        Me.txtDlaId.ZControlId = 0
        Me.txtDlaId.ZDataType = "Number"
        Me.txtDlaId.ZIsKey = True
        Me.txtDlaId.ZNotesMiscKey = False
        Me.txtDlaId.ZScreenPartId = 0
        Me.txtDlaId.ZTableName = Nothing
        '
        'SwTextBox1
        '
        Me.SwTextBox1.Location = New System.Drawing.Point(200, 160)
        Me.SwTextBox1.MaxLength = 150
        Me.SwTextBox1.Multiline = True
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox1.Size = New System.Drawing.Size(488, 48)
        Me.SwTextBox1.TabIndex = 9
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "statement_3"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwTextBox2
        '
        Me.SwTextBox2.Location = New System.Drawing.Point(200, 216)
        Me.SwTextBox2.MaxLength = 150
        Me.SwTextBox2.Multiline = True
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox2.Size = New System.Drawing.Size(488, 48)
        Me.SwTextBox2.TabIndex = 11
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "statement_4"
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
        Me.SwLabel4.Location = New System.Drawing.Point(88, 168)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel4.TabIndex = 8
        Me.SwLabel4.Text = "Option 3:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel4.ZControlId = 0
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(88, 224)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel5.TabIndex = 10
        Me.SwLabel5.Text = "Option 4:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel5.ZControlId = 0
        '
        'SwTextBox3
        '
        Me.SwTextBox3.Location = New System.Drawing.Point(200, 272)
        Me.SwTextBox3.MaxLength = 150
        Me.SwTextBox3.Multiline = True
        Me.SwTextBox3.Name = "SwTextBox3"
        Me.SwTextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox3.Size = New System.Drawing.Size(488, 48)
        Me.SwTextBox3.TabIndex = 13
        Me.SwTextBox3.Z_Val_FieldReference = Nothing
        Me.SwTextBox3.Z_Val_MaskEdit = ""
        Me.SwTextBox3.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox3.Z_Val_Required = False
        Me.SwTextBox3.Z_Val_ShowErrorIcon = False
        Me.SwTextBox3.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.SwTextBox3.Z_Val_ValidText = Nothing
        Me.SwTextBox3.ZColumnName = "statement_5"
        Me.SwTextBox3.ZControlId = 0
        Me.SwTextBox3.ZDataType = Nothing
        Me.SwTextBox3.ZIsKey = False
        Me.SwTextBox3.ZNotesMiscKey = False
        Me.SwTextBox3.ZScreenPartId = 0
        Me.SwTextBox3.ZTableName = Nothing
        '
        'SwTextBox4
        '
        Me.SwTextBox4.Location = New System.Drawing.Point(200, 328)
        Me.SwTextBox4.MaxLength = 150
        Me.SwTextBox4.Multiline = True
        Me.SwTextBox4.Name = "SwTextBox4"
        Me.SwTextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox4.Size = New System.Drawing.Size(488, 48)
        Me.SwTextBox4.TabIndex = 15
        Me.SwTextBox4.Z_Val_FieldReference = Nothing
        Me.SwTextBox4.Z_Val_MaskEdit = ""
        Me.SwTextBox4.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox4.Z_Val_Required = False
        Me.SwTextBox4.Z_Val_ShowErrorIcon = False
        Me.SwTextBox4.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.SwTextBox4.Z_Val_ValidText = Nothing
        Me.SwTextBox4.ZColumnName = "statement_6"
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
        Me.SwLabel6.Location = New System.Drawing.Point(88, 280)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel6.TabIndex = 12
        Me.SwLabel6.Text = "Option 5:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel6.ZControlId = 0
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(88, 336)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel7.TabIndex = 14
        Me.SwLabel7.Text = "Option 6:"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel7.ZControlId = 0
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(88, 392)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(600, 23)
        Me.SwLabel8.TabIndex = 16
        Me.SwLabel8.Text = "NOTE: If you wish an option to not appear, empty the field and Save."
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel8.ZControlId = 0
        '
        'txtLanguageId
        '
        Me.txtLanguageId.Location = New System.Drawing.Point(574, 382)
        Me.txtLanguageId.MaxLength = 14
        Me.txtLanguageId.Name = "txtLanguageId"
        Me.txtLanguageId.Size = New System.Drawing.Size(112, 24)
        Me.txtLanguageId.TabIndex = 17
        Me.txtLanguageId.Visible = False
        Me.txtLanguageId.Z_Val_FieldReference = Nothing
        Me.txtLanguageId.Z_Val_MaskEdit = ""
        Me.txtLanguageId.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtLanguageId.Z_Val_Required = False
        Me.txtLanguageId.Z_Val_ShowErrorIcon = False
        Me.txtLanguageId.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.txtLanguageId.Z_Val_ValidText = Nothing
        Me.txtLanguageId.ZColumnName = "language_id"
        Me.txtLanguageId.ZControlId = 0
        Me.txtLanguageId.ZDataType = "Number"
        Me.txtLanguageId.ZIsKey = True
        Me.txtLanguageId.ZNotesMiscKey = False
        Me.txtLanguageId.ZScreenPartId = 0
        Me.txtLanguageId.ZTableName = Nothing
        '
        'txtScreenId
        '
        Me.txtScreenId.Location = New System.Drawing.Point(574, 412)
        Me.txtScreenId.MaxLength = 14
        Me.txtScreenId.Name = "txtScreenId"
        Me.txtScreenId.Size = New System.Drawing.Size(112, 24)
        Me.txtScreenId.TabIndex = 18
        Me.txtScreenId.Visible = False
        Me.txtScreenId.Z_Val_FieldReference = Nothing
        Me.txtScreenId.Z_Val_MaskEdit = ""
        Me.txtScreenId.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtScreenId.Z_Val_Required = False
        Me.txtScreenId.Z_Val_ShowErrorIcon = False
        Me.txtScreenId.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.StandardResponder
        Me.txtScreenId.Z_Val_ValidText = Nothing
        Me.txtScreenId.ZColumnName = "screen_id"
        Me.txtScreenId.ZControlId = 0
        Me.txtScreenId.ZDataType = "Number"
        Me.txtScreenId.ZIsKey = True
        Me.txtScreenId.ZNotesMiscKey = False
        Me.txtScreenId.ZScreenPartId = 0
        Me.txtScreenId.ZTableName = Nothing
        '
        'DailyLivingEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(698, 440)
        Me.Controls.Add(Me.txtScreenId)
        Me.Controls.Add(Me.txtLanguageId)
        Me.Controls.Add(Me.SwLabel8)
        Me.Controls.Add(Me.SwTextBox3)
        Me.Controls.Add(Me.SwTextBox4)
        Me.Controls.Add(Me.SwLabel6)
        Me.Controls.Add(Me.SwLabel7)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwTextBox2)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.SwLabel5)
        Me.Controls.Add(Me.txtDlaId)
        Me.Controls.Add(Me.txtArea)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtAlternateCode)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "DailyLivingEdit"
        Me.Text = "Daily Living Edit"
        Me.ZScreenId = 522
        Me.ZTableName = "daily_living_text"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtAlternateCode, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.txtArea, 0)
        Me.Controls.SetChildIndex(Me.txtDlaId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel5, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox2, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel7, 0)
        Me.Controls.SetChildIndex(Me.SwLabel6, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox3, 0)
        Me.Controls.SetChildIndex(Me.SwLabel8, 0)
        Me.Controls.SetChildIndex(Me.txtLanguageId, 0)
        Me.Controls.SetChildIndex(Me.txtScreenId, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
