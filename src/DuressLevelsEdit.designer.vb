<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DuressLevelsEdit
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
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtItemId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtTypeId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDuressLevelDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents lblStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSequenceNo As Melralin.Solutions.swWindowControls.swTextBox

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
        Me.txtItemId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtSequenceNo = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtTypeId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtDuressLevelDescription = New Melralin.Solutions.swWindowControls.swTextBox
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
        Me.txtDescription.EnableSpellChecking = False
        Me.txtDescription.Location = New System.Drawing.Point(177, 46)
        Me.txtDescription.MaxLength = 60
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(437, 24)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'txtItemId
        '
        Me.txtItemId.EnableSpellChecking = False
        Me.txtItemId.Location = New System.Drawing.Point(377, 136)
        Me.txtItemId.MaxLength = 14
        Me.txtItemId.Name = "txtItemId"
        Me.txtItemId.Size = New System.Drawing.Size(59, 24)
        Me.txtItemId.TabIndex = 11
        Me.txtItemId.Visible = False
        Me.txtItemId.Z_Val_FieldReference = Nothing
        Me.txtItemId.Z_Val_MaskEdit = ""
        Me.txtItemId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtItemId.Z_Val_Required = False
        Me.txtItemId.Z_Val_ShowErrorIcon = False
        Me.txtItemId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtItemId.Z_Val_ValidText = Nothing
        Me.txtItemId.ZColumnName = "duress_loss_item_id"
        Me.txtItemId.ZControlId = 0
        Me.txtItemId.ZDataType = "Number"
        Me.txtItemId.ZIsKey = True
        Me.txtItemId.ZNotesMiscKey = False
        Me.txtItemId.ZScreenPartId = 0
        Me.txtItemId.ZTableName = Nothing
        '
        'txtSequenceNo
        '
        Me.txtSequenceNo.EnableSpellChecking = False
        Me.txtSequenceNo.Location = New System.Drawing.Point(560, 136)
        Me.txtSequenceNo.MaxLength = 14
        Me.txtSequenceNo.Name = "txtSequenceNo"
        Me.txtSequenceNo.Size = New System.Drawing.Size(59, 24)
        Me.txtSequenceNo.TabIndex = 14
        Me.txtSequenceNo.Visible = False
        Me.txtSequenceNo.Z_Val_FieldReference = Nothing
        Me.txtSequenceNo.Z_Val_MaskEdit = ""
        Me.txtSequenceNo.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtSequenceNo.Z_Val_Required = False
        Me.txtSequenceNo.Z_Val_ShowErrorIcon = False
        Me.txtSequenceNo.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtSequenceNo.Z_Val_ValidText = Nothing
        Me.txtSequenceNo.ZColumnName = "sequence_no"
        Me.txtSequenceNo.ZControlId = 0
        Me.txtSequenceNo.ZDataType = "Number"
        Me.txtSequenceNo.ZIsKey = False
        Me.txtSequenceNo.ZNotesMiscKey = False
        Me.txtSequenceNo.ZScreenPartId = 0
        Me.txtSequenceNo.ZTableName = Nothing
        '
        'txtTypeId
        '
        Me.txtTypeId.EnableSpellChecking = False
        Me.txtTypeId.Location = New System.Drawing.Point(473, 136)
        Me.txtTypeId.MaxLength = 14
        Me.txtTypeId.Name = "txtTypeId"
        Me.txtTypeId.Size = New System.Drawing.Size(59, 24)
        Me.txtTypeId.TabIndex = 15
        Me.txtTypeId.Visible = False
        Me.txtTypeId.Z_Val_FieldReference = Nothing
        Me.txtTypeId.Z_Val_MaskEdit = ""
        Me.txtTypeId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtTypeId.Z_Val_Required = False
        Me.txtTypeId.Z_Val_ShowErrorIcon = False
        Me.txtTypeId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtTypeId.Z_Val_ValidText = Nothing
        Me.txtTypeId.ZColumnName = "duress_loss_type_id"
        Me.txtTypeId.ZControlId = 0
        Me.txtTypeId.ZDataType = "Number"
        Me.txtTypeId.ZIsKey = True
        Me.txtTypeId.ZNotesMiscKey = False
        Me.txtTypeId.ZScreenPartId = 0
        Me.txtTypeId.ZTableName = Nothing
        '
        'txtDuressLevelDescription
        '
        Me.txtDuressLevelDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtDuressLevelDescription.EnableSpellChecking = False
        Me.txtDuressLevelDescription.Location = New System.Drawing.Point(91, 8)
        Me.txtDuressLevelDescription.MaxLength = 60
        Me.txtDuressLevelDescription.Name = "txtDuressLevelDescription"
        Me.txtDuressLevelDescription.ReadOnly = True
        Me.txtDuressLevelDescription.Size = New System.Drawing.Size(523, 24)
        Me.txtDuressLevelDescription.TabIndex = 16
        Me.txtDuressLevelDescription.Z_Val_FieldReference = Nothing
        Me.txtDuressLevelDescription.Z_Val_MaskEdit = ""
        Me.txtDuressLevelDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtDuressLevelDescription.Z_Val_Required = False
        Me.txtDuressLevelDescription.Z_Val_ShowErrorIcon = False
        Me.txtDuressLevelDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtDuressLevelDescription.Z_Val_ValidText = Nothing
        Me.txtDuressLevelDescription.ZColumnName = ""
        Me.txtDuressLevelDescription.ZControlId = 0
        Me.txtDuressLevelDescription.ZDataType = Nothing
        Me.txtDuressLevelDescription.ZIsKey = False
        Me.txtDuressLevelDescription.ZNotesMiscKey = False
        Me.txtDuressLevelDescription.ZScreenPartId = 0
        Me.txtDuressLevelDescription.ZTableName = Nothing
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
        'DuressLevelsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(626, 172)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtDuressLevelDescription)
        Me.Controls.Add(Me.txtTypeId)
        Me.Controls.Add(Me.txtSequenceNo)
        Me.Controls.Add(Me.txtItemId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "DuressLevelsEdit"
        Me.Text = "Duress Loss Level Edit"
        Me.ZScreenId = 507
        Me.ZTableName = "duress_loss_levels"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtItemId, 0)
        Me.Controls.SetChildIndex(Me.txtSequenceNo, 0)
        Me.Controls.SetChildIndex(Me.txtTypeId, 0)
        Me.Controls.SetChildIndex(Me.txtDuressLevelDescription, 0)
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
