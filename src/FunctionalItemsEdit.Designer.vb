<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FunctionalItemsEdit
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

    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtFunctionalSubLevelId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFunctionalLevelId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFunctionalLevelDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFunctionSubLevelDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txtFunctionalItemId As Melralin.Solutions.swWindowControls.swTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel()
        Me.txtFunctionalSubLevelId = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtSequenceNo = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtFunctionalLevelId = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtFunctionalLevelDescription = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtFunctionSubLevelDescription = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtFunctionalItemId = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox()
        Me.lblStatus = New Melralin.Solutions.swWindowControls.swLabel()
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 209)
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 75)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel1.TabIndex = 1
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtFunctionalSubLevelId
        '
        Me.txtFunctionalSubLevelId.Location = New System.Drawing.Point(377, 136)
        Me.txtFunctionalSubLevelId.MaxLength = 14
        Me.txtFunctionalSubLevelId.Name = "txtFunctionalSubLevelId"
        Me.txtFunctionalSubLevelId.Size = New System.Drawing.Size(59, 24)
        Me.txtFunctionalSubLevelId.TabIndex = 11
        Me.txtFunctionalSubLevelId.Visible = False
        Me.txtFunctionalSubLevelId.Z_Val_FieldReference = Nothing
        Me.txtFunctionalSubLevelId.Z_Val_MaskEdit = ""
        Me.txtFunctionalSubLevelId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtFunctionalSubLevelId.Z_Val_Required = False
        Me.txtFunctionalSubLevelId.Z_Val_ShowErrorIcon = False
        Me.txtFunctionalSubLevelId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtFunctionalSubLevelId.Z_Val_ValidText = Nothing
        Me.txtFunctionalSubLevelId.ZColumnName = "functional_sub_level_id"
        Me.txtFunctionalSubLevelId.ZControlId = 0
        Me.txtFunctionalSubLevelId.ZDataType = "Number"
        Me.txtFunctionalSubLevelId.ZIsKey = True
        Me.txtFunctionalSubLevelId.ZNotesMiscKey = False
        Me.txtFunctionalSubLevelId.ZScreenPartId = 0
        Me.txtFunctionalSubLevelId.ZTableName = Nothing
        '
        'txtSequenceNo
        '
        Me.txtSequenceNo.Location = New System.Drawing.Point(560, 136)
        Me.txtSequenceNo.MaxLength = 14
        Me.txtSequenceNo.Name = "txtSequenceNo"
        Me.txtSequenceNo.Size = New System.Drawing.Size(59, 24)
        Me.txtSequenceNo.TabIndex = 14
        Me.txtSequenceNo.Visible = False
        Me.txtSequenceNo.Z_Val_FieldReference = Nothing
        Me.txtSequenceNo.Z_Val_MaskEdit = ""
        Me.txtSequenceNo.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtSequenceNo.Z_Val_Required = False
        Me.txtSequenceNo.Z_Val_ShowErrorIcon = False
        Me.txtSequenceNo.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtSequenceNo.Z_Val_ValidText = Nothing
        Me.txtSequenceNo.ZColumnName = "sequence_no"
        Me.txtSequenceNo.ZControlId = 0
        Me.txtSequenceNo.ZDataType = "Number"
        Me.txtSequenceNo.ZIsKey = False
        Me.txtSequenceNo.ZNotesMiscKey = False
        Me.txtSequenceNo.ZScreenPartId = 0
        Me.txtSequenceNo.ZTableName = Nothing
        '
        'txtFunctionalLevelId
        '
        Me.txtFunctionalLevelId.Location = New System.Drawing.Point(473, 136)
        Me.txtFunctionalLevelId.MaxLength = 14
        Me.txtFunctionalLevelId.Name = "txtFunctionalLevelId"
        Me.txtFunctionalLevelId.Size = New System.Drawing.Size(59, 24)
        Me.txtFunctionalLevelId.TabIndex = 15
        Me.txtFunctionalLevelId.Visible = False
        Me.txtFunctionalLevelId.Z_Val_FieldReference = Nothing
        Me.txtFunctionalLevelId.Z_Val_MaskEdit = ""
        Me.txtFunctionalLevelId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtFunctionalLevelId.Z_Val_Required = False
        Me.txtFunctionalLevelId.Z_Val_ShowErrorIcon = False
        Me.txtFunctionalLevelId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtFunctionalLevelId.Z_Val_ValidText = Nothing
        Me.txtFunctionalLevelId.ZColumnName = "functional_level_id"
        Me.txtFunctionalLevelId.ZControlId = 0
        Me.txtFunctionalLevelId.ZDataType = "Number"
        Me.txtFunctionalLevelId.ZIsKey = True
        Me.txtFunctionalLevelId.ZNotesMiscKey = False
        Me.txtFunctionalLevelId.ZScreenPartId = 0
        Me.txtFunctionalLevelId.ZTableName = Nothing
        '
        'txtFunctionalLevelDescription
        '
        Me.txtFunctionalLevelDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionalLevelDescription.Location = New System.Drawing.Point(91, 8)
        Me.txtFunctionalLevelDescription.MaxLength = 60
        Me.txtFunctionalLevelDescription.Name = "txtFunctionalLevelDescription"
        Me.txtFunctionalLevelDescription.ReadOnly = True
        Me.txtFunctionalLevelDescription.Size = New System.Drawing.Size(528, 24)
        Me.txtFunctionalLevelDescription.TabIndex = 16
        Me.txtFunctionalLevelDescription.Z_Val_FieldReference = Nothing
        Me.txtFunctionalLevelDescription.Z_Val_MaskEdit = ""
        Me.txtFunctionalLevelDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtFunctionalLevelDescription.Z_Val_Required = False
        Me.txtFunctionalLevelDescription.Z_Val_ShowErrorIcon = False
        Me.txtFunctionalLevelDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtFunctionalLevelDescription.Z_Val_ValidText = Nothing
        Me.txtFunctionalLevelDescription.ZColumnName = ""
        Me.txtFunctionalLevelDescription.ZControlId = 0
        Me.txtFunctionalLevelDescription.ZDataType = Nothing
        Me.txtFunctionalLevelDescription.ZIsKey = False
        Me.txtFunctionalLevelDescription.ZNotesMiscKey = False
        Me.txtFunctionalLevelDescription.ZScreenPartId = 0
        Me.txtFunctionalLevelDescription.ZTableName = Nothing
        '
        'txtFunctionSubLevelDescription
        '
        Me.txtFunctionSubLevelDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionSubLevelDescription.Location = New System.Drawing.Point(91, 41)
        Me.txtFunctionSubLevelDescription.MaxLength = 60
        Me.txtFunctionSubLevelDescription.Name = "txtFunctionSubLevelDescription"
        Me.txtFunctionSubLevelDescription.ReadOnly = True
        Me.txtFunctionSubLevelDescription.Size = New System.Drawing.Size(528, 24)
        Me.txtFunctionSubLevelDescription.TabIndex = 17
        Me.txtFunctionSubLevelDescription.Z_Val_FieldReference = Nothing
        Me.txtFunctionSubLevelDescription.Z_Val_MaskEdit = ""
        Me.txtFunctionSubLevelDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtFunctionSubLevelDescription.Z_Val_Required = False
        Me.txtFunctionSubLevelDescription.Z_Val_ShowErrorIcon = False
        Me.txtFunctionSubLevelDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtFunctionSubLevelDescription.Z_Val_ValidText = Nothing
        Me.txtFunctionSubLevelDescription.ZColumnName = ""
        Me.txtFunctionSubLevelDescription.ZControlId = 0
        Me.txtFunctionSubLevelDescription.ZDataType = Nothing
        Me.txtFunctionSubLevelDescription.ZIsKey = False
        Me.txtFunctionSubLevelDescription.ZNotesMiscKey = False
        Me.txtFunctionSubLevelDescription.ZScreenPartId = 0
        Me.txtFunctionSubLevelDescription.ZTableName = Nothing
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(176, 74)
        Me.txtDescription.MaxLength = 1000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(443, 93)
        Me.txtDescription.TabIndex = 18
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'txtFunctionalItemId
        '
        Me.txtFunctionalItemId.Location = New System.Drawing.Point(301, 136)
        Me.txtFunctionalItemId.MaxLength = 14
        Me.txtFunctionalItemId.Name = "txtFunctionalItemId"
        Me.txtFunctionalItemId.Size = New System.Drawing.Size(59, 24)
        Me.txtFunctionalItemId.TabIndex = 19
        Me.txtFunctionalItemId.Visible = False
        Me.txtFunctionalItemId.Z_Val_FieldReference = Nothing
        Me.txtFunctionalItemId.Z_Val_MaskEdit = ""
        Me.txtFunctionalItemId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.No_Validation
        Me.txtFunctionalItemId.Z_Val_Required = False
        Me.txtFunctionalItemId.Z_Val_ShowErrorIcon = False
        Me.txtFunctionalItemId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.No_Validation
        Me.txtFunctionalItemId.Z_Val_ValidText = Nothing
        Me.txtFunctionalItemId.ZColumnName = "functional_item_id"
        Me.txtFunctionalItemId.ZControlId = 0
        Me.txtFunctionalItemId.ZDataType = "Number"
        Me.txtFunctionalItemId.ZIsKey = True
        Me.txtFunctionalItemId.ZNotesMiscKey = False
        Me.txtFunctionalItemId.ZScreenPartId = 0
        Me.txtFunctionalItemId.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(176, 176)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 21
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
        Me.lblStatus.Location = New System.Drawing.Point(88, 176)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(76, 23)
        Me.lblStatus.TabIndex = 20
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.ZControlId = 0
        '
        'FunctionalItemsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(624, 209)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtFunctionalItemId)
        Me.Controls.Add(Me.txtFunctionalLevelId)
        Me.Controls.Add(Me.txtSequenceNo)
        Me.Controls.Add(Me.txtFunctionalSubLevelId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtFunctionSubLevelDescription)
        Me.Controls.Add(Me.txtFunctionalLevelDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "FunctionalItemsEdit"
        Me.Text = "Functional Items Edit"
        Me.ZScreenId = 507
        Me.ZTableName = "functional_items"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtFunctionalLevelDescription, 0)
        Me.Controls.SetChildIndex(Me.txtFunctionSubLevelDescription, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.txtFunctionalSubLevelId, 0)
        Me.Controls.SetChildIndex(Me.txtSequenceNo, 0)
        Me.Controls.SetChildIndex(Me.txtFunctionalLevelId, 0)
        Me.Controls.SetChildIndex(Me.txtFunctionalItemId, 0)
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents lblStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSequenceNo As Melralin.Solutions.swWindowControls.swTextBox

End Class
