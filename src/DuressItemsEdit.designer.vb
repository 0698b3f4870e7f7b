Imports Melralin.Solutions.swWindowControls
Partial Class DuressItemsEdit
    Inherits Melralin.Solutions.swfrmStandardSave.swfrmStandardSave

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SwLabel1 = New swWindowControls.swLabel
        Me.txtSequenceNo = New swWindowControls.swTextBox
        Me.txtLevelId = New swWindowControls.swTextBox
        Me.txtTypeDescription = New swWindowControls.swTextBox
        Me.txtLevelDescription = New swWindowControls.swTextBox
        Me.txtDescription = New swWindowControls.swTextBox
        Me.txtItemId = New swWindowControls.swTextBox
        Me.cmbStatus = New swWindowControls.swComboBox
        Me.lblStatus = New swWindowControls.swLabel
        Me.SwLabel2 = New swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 256)
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 123)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel1.TabIndex = 1
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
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
        Me.txtSequenceNo.Z_Val_RegExPattern = swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtSequenceNo.Z_Val_Required = False
        Me.txtSequenceNo.Z_Val_ShowErrorIcon = False
        Me.txtSequenceNo.Z_Val_ValidationMode = swWindowControls.swTextBox.ValidationModes.None
        Me.txtSequenceNo.Z_Val_ValidText = Nothing
        Me.txtSequenceNo.ZColumnName = "sequence_no"
        Me.txtSequenceNo.ZControlId = 0
        Me.txtSequenceNo.ZDataType = "Number"
        Me.txtSequenceNo.ZIsKey = False
        Me.txtSequenceNo.ZNotesMiscKey = False
        Me.txtSequenceNo.ZScreenPartId = 0
        Me.txtSequenceNo.ZTableName = Nothing
        '
        'txtLevelId
        '
        Me.txtLevelId.EnableSpellChecking = False
        Me.txtLevelId.Location = New System.Drawing.Point(473, 206)
        Me.txtLevelId.MaxLength = 14
        Me.txtLevelId.Name = "txtLevelId"
        Me.txtLevelId.Size = New System.Drawing.Size(59, 24)
        Me.txtLevelId.TabIndex = 15
        Me.txtLevelId.Visible = False
        Me.txtLevelId.Z_Val_FieldReference = Nothing
        Me.txtLevelId.Z_Val_MaskEdit = ""
        Me.txtLevelId.Z_Val_RegExPattern = swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtLevelId.Z_Val_Required = False
        Me.txtLevelId.Z_Val_ShowErrorIcon = False
        Me.txtLevelId.Z_Val_ValidationMode = swWindowControls.swTextBox.ValidationModes.None
        Me.txtLevelId.Z_Val_ValidText = Nothing
        Me.txtLevelId.ZColumnName = "duress_loss_level_id"
        Me.txtLevelId.ZControlId = 0
        Me.txtLevelId.ZDataType = "Number"
        Me.txtLevelId.ZIsKey = True
        Me.txtLevelId.ZNotesMiscKey = False
        Me.txtLevelId.ZScreenPartId = 0
        Me.txtLevelId.ZTableName = Nothing
        '
        'txtTypeDescription
        '
        Me.txtTypeDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtTypeDescription.EnableSpellChecking = False
        Me.txtTypeDescription.Location = New System.Drawing.Point(91, 56)
        Me.txtTypeDescription.MaxLength = 60
        Me.txtTypeDescription.Name = "txtTypeDescription"
        Me.txtTypeDescription.ReadOnly = True
        Me.txtTypeDescription.Size = New System.Drawing.Size(528, 24)
        Me.txtTypeDescription.TabIndex = 16
        Me.txtTypeDescription.Z_Val_FieldReference = Nothing
        Me.txtTypeDescription.Z_Val_MaskEdit = ""
        Me.txtTypeDescription.Z_Val_RegExPattern = swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtTypeDescription.Z_Val_Required = False
        Me.txtTypeDescription.Z_Val_ShowErrorIcon = False
        Me.txtTypeDescription.Z_Val_ValidationMode = swWindowControls.swTextBox.ValidationModes.None
        Me.txtTypeDescription.Z_Val_ValidText = Nothing
        Me.txtTypeDescription.ZColumnName = ""
        Me.txtTypeDescription.ZControlId = 0
        Me.txtTypeDescription.ZDataType = Nothing
        Me.txtTypeDescription.ZIsKey = False
        Me.txtTypeDescription.ZNotesMiscKey = False
        Me.txtTypeDescription.ZScreenPartId = 0
        Me.txtTypeDescription.ZTableName = Nothing
        '
        'txtLevelDescription
        '
        Me.txtLevelDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtLevelDescription.EnableSpellChecking = False
        Me.txtLevelDescription.Location = New System.Drawing.Point(91, 89)
        Me.txtLevelDescription.MaxLength = 60
        Me.txtLevelDescription.Name = "txtLevelDescription"
        Me.txtLevelDescription.ReadOnly = True
        Me.txtLevelDescription.Size = New System.Drawing.Size(528, 24)
        Me.txtLevelDescription.TabIndex = 17
        Me.txtLevelDescription.Z_Val_FieldReference = Nothing
        Me.txtLevelDescription.Z_Val_MaskEdit = ""
        Me.txtLevelDescription.Z_Val_RegExPattern = swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtLevelDescription.Z_Val_Required = False
        Me.txtLevelDescription.Z_Val_ShowErrorIcon = False
        Me.txtLevelDescription.Z_Val_ValidationMode = swWindowControls.swTextBox.ValidationModes.None
        Me.txtLevelDescription.Z_Val_ValidText = Nothing
        Me.txtLevelDescription.ZColumnName = ""
        Me.txtLevelDescription.ZControlId = 0
        Me.txtLevelDescription.ZDataType = Nothing
        Me.txtLevelDescription.ZIsKey = False
        Me.txtLevelDescription.ZNotesMiscKey = False
        Me.txtLevelDescription.ZScreenPartId = 0
        Me.txtLevelDescription.ZTableName = Nothing
        '
        'txtDescription
        '
        Me.txtDescription.EnableSpellChecking = False
        Me.txtDescription.Location = New System.Drawing.Point(176, 122)
        Me.txtDescription.MaxLength = 1000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(443, 93)
        Me.txtDescription.TabIndex = 18
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = swWindowControls.swTextBox.ValidationModes.None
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
        Me.txtItemId.Location = New System.Drawing.Point(301, 184)
        Me.txtItemId.MaxLength = 14
        Me.txtItemId.Name = "txtItemId"
        Me.txtItemId.Size = New System.Drawing.Size(59, 24)
        Me.txtItemId.TabIndex = 19
        Me.txtItemId.Visible = False
        Me.txtItemId.Z_Val_FieldReference = Nothing
        Me.txtItemId.Z_Val_MaskEdit = ""
        Me.txtItemId.Z_Val_RegExPattern = swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtItemId.Z_Val_Required = False
        Me.txtItemId.Z_Val_ShowErrorIcon = False
        Me.txtItemId.Z_Val_ValidationMode = swWindowControls.swTextBox.ValidationModes.None
        Me.txtItemId.Z_Val_ValidText = Nothing
        Me.txtItemId.ZColumnName = "duress_loss_item_id"
        Me.txtItemId.ZControlId = 0
        Me.txtItemId.ZDataType = "Number"
        Me.txtItemId.ZIsKey = True
        Me.txtItemId.ZNotesMiscKey = False
        Me.txtItemId.ZScreenPartId = 0
        Me.txtItemId.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(176, 224)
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
        Me.lblStatus.Location = New System.Drawing.Point(88, 224)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(76, 23)
        Me.lblStatus.TabIndex = 20
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.ZControlId = 0
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(524, 44)
        Me.SwLabel2.TabIndex = 22
        Me.SwLabel2.Text = "Fill in the blank words can be added to the description by using place holders: ""%1"", ""%2"", or ""%3"""
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'DuressItemsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(624, 256)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtItemId)
        Me.Controls.Add(Me.txtLevelId)
        Me.Controls.Add(Me.txtSequenceNo)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtLevelDescription)
        Me.Controls.Add(Me.txtTypeDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "DuressItemsEdit"
        Me.Text = "Duress Items Edit"
        Me.ZScreenId = 507
        Me.ZTableName = "duress_loss_items"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtTypeDescription, 0)
        Me.Controls.SetChildIndex(Me.txtLevelDescription, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.txtSequenceNo, 0)
        Me.Controls.SetChildIndex(Me.txtLevelId, 0)
        Me.Controls.SetChildIndex(Me.txtItemId, 0)
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SwLabel1 As swWindowControls.swLabel
    Friend WithEvents txtLevelId As swWindowControls.swTextBox
    Friend WithEvents txtTypeDescription As swWindowControls.swTextBox
    Friend WithEvents txtLevelDescription As swWindowControls.swTextBox
    Friend WithEvents txtDescription As swWindowControls.swTextBox
    Friend WithEvents txtItemId As swWindowControls.swTextBox
    Friend WithEvents cmbStatus As swWindowControls.swComboBox
    Friend WithEvents lblStatus As swWindowControls.swLabel
    Friend WithEvents SwLabel2 As swWindowControls.swLabel
    Friend WithEvents txtSequenceNo As swWindowControls.swTextBox
End Class
