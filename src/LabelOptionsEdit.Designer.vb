Partial Public Class LabelOptionsEdit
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
	Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
	Friend WithEvents txtLabelOptionId As Melralin.Solutions.swWindowControls.swTextBox
	Friend WithEvents txtSeqNo As Melralin.Solutions.swWindowControls.swTextBox
	Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
	Friend WithEvents cmbLabel As Melralin.Solutions.swWindowControls.swComboBox

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  Do not modify it
	'using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel()
		Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox()
		Me.txtLabelOptionId = New Melralin.Solutions.swWindowControls.swTextBox()
		Me.txtSeqNo = New Melralin.Solutions.swWindowControls.swTextBox()
		Me.cmbLabel = New Melralin.Solutions.swWindowControls.swComboBox()
		Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel()
		Me.pnlStandard.SuspendLayout()
		CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnlStandard
		'
		Me.pnlStandard.Size = New System.Drawing.Size(80, 176)
		'
		'SwLabel1
		'
		Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
		Me.SwLabel1.Location = New System.Drawing.Point(88, 24)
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
		Me.txtDescription.Location = New System.Drawing.Point(200, 24)
		Me.txtDescription.MaxLength = 30
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(424, 24)
		Me.txtDescription.TabIndex = 2
		Me.txtDescription.Z_Val_FieldReference = Nothing
		Me.txtDescription.Z_Val_MaskEdit = ""
		Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None_Required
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
		'txtLabelOptionId
		'
		Me.txtLabelOptionId.EnableSpellChecking = False
		Me.txtLabelOptionId.Location = New System.Drawing.Point(485, 97)
		Me.txtLabelOptionId.MaxLength = 14
		Me.txtLabelOptionId.Name = "txtLabelOptionId"
		Me.txtLabelOptionId.Size = New System.Drawing.Size(59, 24)
		Me.txtLabelOptionId.TabIndex = 11
		Me.txtLabelOptionId.Visible = False
		Me.txtLabelOptionId.Z_Val_FieldReference = Nothing
		Me.txtLabelOptionId.Z_Val_MaskEdit = ""
		Me.txtLabelOptionId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None_Required
		Me.txtLabelOptionId.Z_Val_Required = False
		Me.txtLabelOptionId.Z_Val_ShowErrorIcon = False
		Me.txtLabelOptionId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
		Me.txtLabelOptionId.Z_Val_ValidText = Nothing
		Me.txtLabelOptionId.ZColumnName = "label_option_id"
		Me.txtLabelOptionId.ZControlId = 0
		Me.txtLabelOptionId.ZDataType = "Number"
		Me.txtLabelOptionId.ZIsKey = True
		Me.txtLabelOptionId.ZNotesMiscKey = False
		Me.txtLabelOptionId.ZScreenPartId = 0
		Me.txtLabelOptionId.ZTableName = Nothing
		'
		'txtSeqNo
		'
		Me.txtSeqNo.EnableSpellChecking = False
		Me.txtSeqNo.Location = New System.Drawing.Point(565, 97)
		Me.txtSeqNo.MaxLength = 14
		Me.txtSeqNo.Name = "txtSeqNo"
		Me.txtSeqNo.Size = New System.Drawing.Size(59, 24)
		Me.txtSeqNo.TabIndex = 14
		Me.txtSeqNo.Visible = False
		Me.txtSeqNo.Z_Val_FieldReference = Nothing
		Me.txtSeqNo.Z_Val_MaskEdit = ""
		Me.txtSeqNo.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None_Required
		Me.txtSeqNo.Z_Val_Required = False
		Me.txtSeqNo.Z_Val_ShowErrorIcon = False
		Me.txtSeqNo.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
		Me.txtSeqNo.Z_Val_ValidText = Nothing
		Me.txtSeqNo.ZColumnName = "seq_no"
		Me.txtSeqNo.ZControlId = 0
		Me.txtSeqNo.ZDataType = "Number"
		Me.txtSeqNo.ZIsKey = False
		Me.txtSeqNo.ZNotesMiscKey = False
		Me.txtSeqNo.ZScreenPartId = 0
		Me.txtSeqNo.ZTableName = Nothing
		'
		'cmbLabel
		'
		Me.cmbLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbLabel.Location = New System.Drawing.Point(200, 56)
		Me.cmbLabel.Name = "cmbLabel"
		Me.cmbLabel.Size = New System.Drawing.Size(424, 26)
		Me.cmbLabel.TabIndex = 16
		Me.cmbLabel.ZColumnName = "label_id"
		Me.cmbLabel.ZComboBoxId = 88
		Me.cmbLabel.ZControlId = 0
		Me.cmbLabel.ZDataType = "Number"
		Me.cmbLabel.ZIsKey = False
		Me.cmbLabel.ZTableName = Nothing
		'
		'SwLabel2
		'
		Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
		Me.SwLabel2.Location = New System.Drawing.Point(88, 56)
		Me.SwLabel2.Name = "SwLabel2"
		Me.SwLabel2.Size = New System.Drawing.Size(88, 23)
		Me.SwLabel2.TabIndex = 15
		Me.SwLabel2.Text = "Label Type:"
		Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.SwLabel2.ZControlId = 0
		'
		'LabelOptionsEdit
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
		Me.ClientSize = New System.Drawing.Size(666, 176)
		Me.Controls.Add(Me.cmbLabel)
		Me.Controls.Add(Me.SwLabel2)
		Me.Controls.Add(Me.txtSeqNo)
		Me.Controls.Add(Me.txtLabelOptionId)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.SwLabel1)
		Me.Name = "LabelOptionsEdit"
		Me.Text = "Label Edit"
		Me.ZScreenId = 507
		Me.ZTableName = "label_options"
		Me.Controls.SetChildIndex(Me.SwLabel1, 0)
		Me.Controls.SetChildIndex(Me.txtDescription, 0)
		Me.Controls.SetChildIndex(Me.pnlStandard, 0)
		Me.Controls.SetChildIndex(Me.txtLabelOptionId, 0)
		Me.Controls.SetChildIndex(Me.txtSeqNo, 0)
		Me.Controls.SetChildIndex(Me.SwLabel2, 0)
		Me.Controls.SetChildIndex(Me.cmbLabel, 0)
		Me.pnlStandard.ResumeLayout(False)
		CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
