<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageOptionTypesEdit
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
    Friend WithEvents cmbOptions As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents lblWorkflowName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblPrint1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblPrint2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblPrint3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtOptionTypeId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtPrint1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtPrint2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtLanguageId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtTranslation As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblTranslation As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPrint3 As Melralin.Solutions.swWindowControls.swTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbOptions = New Melralin.Solutions.swWindowControls.swComboBox
        Me.lblWorkflowName = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtPrint1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblPrint1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtPrint2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblPrint2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtPrint3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblPrint3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtOptionTypeId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtLanguageId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtTranslation = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblTranslation = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 184)
        '
        'cmbOptions
        '
        Me.cmbOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOptions.Location = New System.Drawing.Point(200, 14)
        Me.cmbOptions.Name = "cmbOptions"
        Me.cmbOptions.Size = New System.Drawing.Size(288, 26)
        Me.cmbOptions.TabIndex = 31
        Me.cmbOptions.ZColumnName = "option_type"
        Me.cmbOptions.ZComboBoxId = -22
        Me.cmbOptions.ZControlId = 0
        Me.cmbOptions.ZDataType = Nothing
        Me.cmbOptions.ZIsKey = False
        Me.cmbOptions.ZTableName = Nothing
        '
        'lblWorkflowName
        '
        Me.lblWorkflowName.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkflowName.Location = New System.Drawing.Point(88, 16)
        Me.lblWorkflowName.Name = "lblWorkflowName"
        Me.lblWorkflowName.Size = New System.Drawing.Size(104, 23)
        Me.lblWorkflowName.TabIndex = 30
        Me.lblWorkflowName.Text = "Option:"
        Me.lblWorkflowName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWorkflowName.ZControlId = 0
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(200, 48)
        Me.txtDescription.MaxLength = 40
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(528, 24)
        Me.txtDescription.TabIndex = 33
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
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 48)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(100, 24)
        Me.SwLabel1.TabIndex = 32
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtPrint1
        '
        Me.txtPrint1.Location = New System.Drawing.Point(200, 80)
        Me.txtPrint1.MaxLength = 100
        Me.txtPrint1.Name = "txtPrint1"
        Me.txtPrint1.Size = New System.Drawing.Size(528, 24)
        Me.txtPrint1.TabIndex = 35
        Me.txtPrint1.Z_Val_FieldReference = Nothing
        Me.txtPrint1.Z_Val_MaskEdit = ""
        Me.txtPrint1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPrint1.Z_Val_Required = False
        Me.txtPrint1.Z_Val_ShowErrorIcon = False
        Me.txtPrint1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPrint1.Z_Val_ValidText = Nothing
        Me.txtPrint1.ZColumnName = "print_desc1"
        Me.txtPrint1.ZControlId = 0
        Me.txtPrint1.ZDataType = Nothing
        Me.txtPrint1.ZIsKey = False
        Me.txtPrint1.ZNotesMiscKey = False
        Me.txtPrint1.ZScreenPartId = 0
        Me.txtPrint1.ZTableName = Nothing
        '
        'lblPrint1
        '
        Me.lblPrint1.BackColor = System.Drawing.Color.Transparent
        Me.lblPrint1.Location = New System.Drawing.Point(88, 80)
        Me.lblPrint1.Name = "lblPrint1"
        Me.lblPrint1.Size = New System.Drawing.Size(100, 24)
        Me.lblPrint1.TabIndex = 34
        Me.lblPrint1.Text = "Print 1:"
        Me.lblPrint1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrint1.ZControlId = 0
        '
        'txtPrint2
        '
        Me.txtPrint2.Location = New System.Drawing.Point(200, 112)
        Me.txtPrint2.MaxLength = 100
        Me.txtPrint2.Name = "txtPrint2"
        Me.txtPrint2.Size = New System.Drawing.Size(528, 24)
        Me.txtPrint2.TabIndex = 37
        Me.txtPrint2.Z_Val_FieldReference = Nothing
        Me.txtPrint2.Z_Val_MaskEdit = ""
        Me.txtPrint2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPrint2.Z_Val_Required = False
        Me.txtPrint2.Z_Val_ShowErrorIcon = False
        Me.txtPrint2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPrint2.Z_Val_ValidText = Nothing
        Me.txtPrint2.ZColumnName = "print_desc2"
        Me.txtPrint2.ZControlId = 0
        Me.txtPrint2.ZDataType = Nothing
        Me.txtPrint2.ZIsKey = False
        Me.txtPrint2.ZNotesMiscKey = False
        Me.txtPrint2.ZScreenPartId = 0
        Me.txtPrint2.ZTableName = Nothing
        '
        'lblPrint2
        '
        Me.lblPrint2.BackColor = System.Drawing.Color.Transparent
        Me.lblPrint2.Location = New System.Drawing.Point(88, 112)
        Me.lblPrint2.Name = "lblPrint2"
        Me.lblPrint2.Size = New System.Drawing.Size(100, 24)
        Me.lblPrint2.TabIndex = 36
        Me.lblPrint2.Text = "Print 2:"
        Me.lblPrint2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrint2.ZControlId = 0
        '
        'txtPrint3
        '
        Me.txtPrint3.Location = New System.Drawing.Point(200, 144)
        Me.txtPrint3.MaxLength = 100
        Me.txtPrint3.Name = "txtPrint3"
        Me.txtPrint3.Size = New System.Drawing.Size(528, 24)
        Me.txtPrint3.TabIndex = 39
        Me.txtPrint3.Z_Val_FieldReference = Nothing
        Me.txtPrint3.Z_Val_MaskEdit = ""
        Me.txtPrint3.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPrint3.Z_Val_Required = False
        Me.txtPrint3.Z_Val_ShowErrorIcon = False
        Me.txtPrint3.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPrint3.Z_Val_ValidText = Nothing
        Me.txtPrint3.ZColumnName = "print_desc3"
        Me.txtPrint3.ZControlId = 0
        Me.txtPrint3.ZDataType = Nothing
        Me.txtPrint3.ZIsKey = False
        Me.txtPrint3.ZNotesMiscKey = False
        Me.txtPrint3.ZScreenPartId = 0
        Me.txtPrint3.ZTableName = Nothing
        '
        'lblPrint3
        '
        Me.lblPrint3.BackColor = System.Drawing.Color.Transparent
        Me.lblPrint3.Location = New System.Drawing.Point(88, 144)
        Me.lblPrint3.Name = "lblPrint3"
        Me.lblPrint3.Size = New System.Drawing.Size(100, 24)
        Me.lblPrint3.TabIndex = 38
        Me.lblPrint3.Text = "Print 3:"
        Me.lblPrint3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrint3.ZControlId = 0
        '
        'txtOptionTypeId
        '
        Me.txtOptionTypeId.Location = New System.Drawing.Point(656, 16)
        Me.txtOptionTypeId.MaxLength = 40
        Me.txtOptionTypeId.Name = "txtOptionTypeId"
        Me.txtOptionTypeId.Size = New System.Drawing.Size(64, 24)
        Me.txtOptionTypeId.TabIndex = 40
        Me.txtOptionTypeId.Visible = False
        Me.txtOptionTypeId.Z_Val_FieldReference = Nothing
        Me.txtOptionTypeId.Z_Val_MaskEdit = ""
        Me.txtOptionTypeId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtOptionTypeId.Z_Val_Required = False
        Me.txtOptionTypeId.Z_Val_ShowErrorIcon = False
        Me.txtOptionTypeId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtOptionTypeId.Z_Val_ValidText = Nothing
        Me.txtOptionTypeId.ZColumnName = "option_type_id"
        Me.txtOptionTypeId.ZControlId = 0
        Me.txtOptionTypeId.ZDataType = Nothing
        Me.txtOptionTypeId.ZIsKey = True
        Me.txtOptionTypeId.ZNotesMiscKey = False
        Me.txtOptionTypeId.ZScreenPartId = 0
        Me.txtOptionTypeId.ZTableName = Nothing
        '
        'txtLanguageId
        '
        Me.txtLanguageId.Location = New System.Drawing.Point(578, 16)
        Me.txtLanguageId.MaxLength = 14
        Me.txtLanguageId.Name = "txtLanguageId"
        Me.txtLanguageId.Size = New System.Drawing.Size(59, 24)
        Me.txtLanguageId.TabIndex = 41
        Me.txtLanguageId.Visible = False
        Me.txtLanguageId.Z_Val_FieldReference = Nothing
        Me.txtLanguageId.Z_Val_MaskEdit = ""
        Me.txtLanguageId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtLanguageId.Z_Val_Required = False
        Me.txtLanguageId.Z_Val_ShowErrorIcon = False
        Me.txtLanguageId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtLanguageId.Z_Val_ValidText = Nothing
        Me.txtLanguageId.ZColumnName = ""
        Me.txtLanguageId.ZControlId = 0
        Me.txtLanguageId.ZDataType = "Number"
        Me.txtLanguageId.ZIsKey = True
        Me.txtLanguageId.ZNotesMiscKey = False
        Me.txtLanguageId.ZScreenPartId = 0
        Me.txtLanguageId.ZTableName = Nothing
        '
        'txtTranslation
        '
        Me.txtTranslation.Location = New System.Drawing.Point(200, 80)
        Me.txtTranslation.MaxLength = 80
        Me.txtTranslation.Name = "txtTranslation"
        Me.txtTranslation.Size = New System.Drawing.Size(528, 24)
        Me.txtTranslation.TabIndex = 43
        Me.txtTranslation.Visible = False
        Me.txtTranslation.Z_Val_FieldReference = Nothing
        Me.txtTranslation.Z_Val_MaskEdit = ""
        Me.txtTranslation.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtTranslation.Z_Val_Required = False
        Me.txtTranslation.Z_Val_ShowErrorIcon = False
        Me.txtTranslation.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtTranslation.Z_Val_ValidText = Nothing
        Me.txtTranslation.ZColumnName = ""
        Me.txtTranslation.ZControlId = 0
        Me.txtTranslation.ZDataType = Nothing
        Me.txtTranslation.ZIsKey = False
        Me.txtTranslation.ZNotesMiscKey = False
        Me.txtTranslation.ZScreenPartId = 0
        Me.txtTranslation.ZTableName = Nothing
        '
        'lblTranslation
        '
        Me.lblTranslation.BackColor = System.Drawing.Color.Transparent
        Me.lblTranslation.Location = New System.Drawing.Point(88, 80)
        Me.lblTranslation.Name = "lblTranslation"
        Me.lblTranslation.Size = New System.Drawing.Size(100, 24)
        Me.lblTranslation.TabIndex = 42
        Me.lblTranslation.Text = "Translation:"
        Me.lblTranslation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTranslation.Visible = False
        Me.lblTranslation.ZControlId = 0
        '
        'ImageOptionTypesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(746, 184)
        Me.Controls.Add(Me.txtLanguageId)
        Me.Controls.Add(Me.txtOptionTypeId)
        Me.Controls.Add(Me.txtPrint3)
        Me.Controls.Add(Me.lblPrint3)
        Me.Controls.Add(Me.txtPrint2)
        Me.Controls.Add(Me.lblPrint2)
        Me.Controls.Add(Me.txtPrint1)
        Me.Controls.Add(Me.lblPrint1)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.cmbOptions)
        Me.Controls.Add(Me.lblWorkflowName)
        Me.Controls.Add(Me.lblTranslation)
        Me.Controls.Add(Me.txtTranslation)
        Me.Name = "ImageOptionTypesEdit"
        Me.Text = "ImageOptionTypesEdit"
        Me.ZTableName = "image_option_types"
        Me.Controls.SetChildIndex(Me.txtTranslation, 0)
        Me.Controls.SetChildIndex(Me.lblTranslation, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lblWorkflowName, 0)
        Me.Controls.SetChildIndex(Me.cmbOptions, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.lblPrint1, 0)
        Me.Controls.SetChildIndex(Me.txtPrint1, 0)
        Me.Controls.SetChildIndex(Me.lblPrint2, 0)
        Me.Controls.SetChildIndex(Me.txtPrint2, 0)
        Me.Controls.SetChildIndex(Me.lblPrint3, 0)
        Me.Controls.SetChildIndex(Me.txtPrint3, 0)
        Me.Controls.SetChildIndex(Me.txtOptionTypeId, 0)
        Me.Controls.SetChildIndex(Me.txtLanguageId, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
