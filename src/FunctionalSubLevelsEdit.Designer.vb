Imports Melralin.Solutions.swWindowControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FunctionalSubLevelsEdit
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
            Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
            Me.txtFunctionalSubLevelId = New Melralin.Solutions.swWindowControls.swTextBox
            Me.txtSequenceNo = New Melralin.Solutions.swWindowControls.swTextBox
            Me.txtFunctionalLevelId = New Melralin.Solutions.swWindowControls.swTextBox
            Me.txtFunctionalLevelDescription = New Melralin.Solutions.swWindowControls.swTextBox
            Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
            Me.lblStatus = New Melralin.Solutions.swWindowControls.swLabel
            Me.pnlStandard.SuspendLayout()
            CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnlStandard
            '
            Me.pnlStandard.Size = New System.Drawing.Size(80, 172)
            '
            'SwLabel1
            '
            Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
            Me.SwLabel1.Location = New System.Drawing.Point(88, 47)
            Me.SwLabel1.Name = "SwLabel1"
            Me.SwLabel1.Size = New System.Drawing.Size(100, 23)
            Me.SwLabel1.TabIndex = 1
            Me.SwLabel1.Text = "Description:"
            Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.SwLabel1.ZControlId = 0
            '
            'txtDescription
            '
            Me.txtDescription.Location = New System.Drawing.Point(177, 46)
            Me.txtDescription.MaxLength = 60
            Me.txtDescription.Name = "txtDescription"
            Me.txtDescription.Size = New System.Drawing.Size(437, 24)
            Me.txtDescription.TabIndex = 2
            Me.txtDescription.Z_Val_FieldReference = Nothing
            Me.txtDescription.Z_Val_MaskEdit = ""
            Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Undefined
            Me.txtDescription.Z_Val_Required = False
            Me.txtDescription.Z_Val_ShowErrorIcon = False
            Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NoValidation
            Me.txtDescription.Z_Val_ValidText = Nothing
            Me.txtDescription.ZColumnName = "description"
            Me.txtDescription.ZControlId = 0
            Me.txtDescription.ZDataType = Nothing
            Me.txtDescription.ZIsKey = False
            Me.txtDescription.ZNotesMiscKey = False
            Me.txtDescription.ZScreenPartId = 0
            Me.txtDescription.ZTableName = Nothing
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
            Me.txtFunctionalSubLevelId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Undefined
            Me.txtFunctionalSubLevelId.Z_Val_Required = False
            Me.txtFunctionalSubLevelId.Z_Val_ShowErrorIcon = False
            Me.txtFunctionalSubLevelId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NoValidation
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
            Me.txtSequenceNo.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Undefined
            Me.txtSequenceNo.Z_Val_Required = False
            Me.txtSequenceNo.Z_Val_ShowErrorIcon = False
            Me.txtSequenceNo.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NoValidation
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
            Me.txtFunctionalLevelId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Undefined
            Me.txtFunctionalLevelId.Z_Val_Required = False
            Me.txtFunctionalLevelId.Z_Val_ShowErrorIcon = False
            Me.txtFunctionalLevelId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NoValidation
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
            Me.txtFunctionalLevelDescription.Size = New System.Drawing.Size(523, 24)
            Me.txtFunctionalLevelDescription.TabIndex = 16
            Me.txtFunctionalLevelDescription.Z_Val_FieldReference = Nothing
            Me.txtFunctionalLevelDescription.Z_Val_MaskEdit = ""
            Me.txtFunctionalLevelDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Undefined
            Me.txtFunctionalLevelDescription.Z_Val_Required = False
            Me.txtFunctionalLevelDescription.Z_Val_ShowErrorIcon = False
            Me.txtFunctionalLevelDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NoValidation
            Me.txtFunctionalLevelDescription.Z_Val_ValidText = Nothing
            Me.txtFunctionalLevelDescription.ZColumnName = ""
            Me.txtFunctionalLevelDescription.ZControlId = 0
            Me.txtFunctionalLevelDescription.ZDataType = Nothing
            Me.txtFunctionalLevelDescription.ZIsKey = False
            Me.txtFunctionalLevelDescription.ZNotesMiscKey = False
            Me.txtFunctionalLevelDescription.ZScreenPartId = 0
            Me.txtFunctionalLevelDescription.ZTableName = Nothing
            '
            'cmbStatus
            '
            Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbStatus.Location = New System.Drawing.Point(177, 81)
            Me.cmbStatus.Name = "cmbStatus"
            Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
            Me.cmbStatus.TabIndex = 18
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
            Me.lblStatus.Location = New System.Drawing.Point(88, 81)
            Me.lblStatus.Name = "lblStatus"
            Me.lblStatus.Size = New System.Drawing.Size(76, 23)
            Me.lblStatus.TabIndex = 17
            Me.lblStatus.Text = "Status:"
            Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.lblStatus.ZControlId = 0
            '
            'FunctionalSubLevelsEdit
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
            Me.ClientSize = New System.Drawing.Size(626, 172)
            Me.Controls.Add(Me.cmbStatus)
            Me.Controls.Add(Me.lblStatus)
            Me.Controls.Add(Me.txtFunctionalLevelDescription)
            Me.Controls.Add(Me.txtFunctionalLevelId)
            Me.Controls.Add(Me.txtSequenceNo)
            Me.Controls.Add(Me.txtFunctionalSubLevelId)
            Me.Controls.Add(Me.txtDescription)
            Me.Controls.Add(Me.SwLabel1)
            Me.Name = "FunctionalSubLevelsEdit"
            Me.Text = "Functional Sub Level Edit"
            Me.ZScreenId = 507
            Me.ZTableName = "functional_sub_levels"
            Me.Controls.SetChildIndex(Me.SwLabel1, 0)
            Me.Controls.SetChildIndex(Me.txtDescription, 0)
            Me.Controls.SetChildIndex(Me.pnlStandard, 0)
            Me.Controls.SetChildIndex(Me.txtFunctionalSubLevelId, 0)
            Me.Controls.SetChildIndex(Me.txtSequenceNo, 0)
            Me.Controls.SetChildIndex(Me.txtFunctionalLevelId, 0)
            Me.Controls.SetChildIndex(Me.txtFunctionalLevelDescription, 0)
            Me.Controls.SetChildIndex(Me.lblStatus, 0)
            Me.Controls.SetChildIndex(Me.cmbStatus, 0)
            Me.pnlStandard.ResumeLayout(False)
            CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

    End Sub
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFunctionalSubLevelId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFunctionalLevelId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtFunctionalLevelDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents lblStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSequenceNo As Melralin.Solutions.swWindowControls.swTextBox

End Class
