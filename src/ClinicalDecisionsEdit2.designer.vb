<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClinicalDecisionsEdit2
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClinicalDecisionsEdit2))
        Me.SwLabel23 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtName = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtBibliography = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.fgWhere = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.pbConfigure = New Melralin.Solutions.swWindowControls.swButton
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel24 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDecisionId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtDecisionSql = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtRuleType = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtMedlineCode = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.cbLaboratory = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.cbDiagnosis = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.cbMedications = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.txtMedlineType = New Melralin.Solutions.swWindowControls.swTextBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgWhere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 535)
        '
        'SwLabel23
        '
        Me.SwLabel23.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel23.Location = New System.Drawing.Point(86, 55)
        Me.SwLabel23.Name = "SwLabel23"
        Me.SwLabel23.Size = New System.Drawing.Size(88, 40)
        Me.SwLabel23.TabIndex = 2
        Me.SwLabel23.Text = "Care Suggestion:"
        Me.SwLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel23.ZControlId = 0
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel22.Location = New System.Drawing.Point(86, 15)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel22.TabIndex = 0
        Me.SwLabel22.Text = "Rule Name:"
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel22.ZControlId = 0
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(198, 15)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(613, 24)
        Me.txtName.TabIndex = 1
        Me.txtName.Z_Val_FieldReference = Nothing
        Me.txtName.Z_Val_MaskEdit = ""
        Me.txtName.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtName.Z_Val_Required = False
        Me.txtName.Z_Val_ShowErrorIcon = False
        Me.txtName.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtName.Z_Val_ValidText = Nothing
        Me.txtName.ZColumnName = "name"
        Me.txtName.ZControlId = 0
        Me.txtName.ZDataType = Nothing
        Me.txtName.ZIsKey = False
        Me.txtName.ZNotesMiscKey = False
        Me.txtName.ZScreenPartId = 0
        Me.txtName.ZTableName = ""
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(198, 45)
        Me.txtDescription.MaxLength = 1000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(613, 128)
        Me.txtDescription.TabIndex = 3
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
        Me.SwLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel1.Location = New System.Drawing.Point(86, 182)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(109, 40)
        Me.SwLabel1.TabIndex = 4
        Me.SwLabel1.Text = "Bibliography:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtBibliography
        '
        Me.txtBibliography.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBibliography.Location = New System.Drawing.Point(198, 179)
        Me.txtBibliography.MaxLength = 3000
        Me.txtBibliography.Multiline = True
        Me.txtBibliography.Name = "txtBibliography"
        Me.txtBibliography.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBibliography.Size = New System.Drawing.Size(613, 103)
        Me.txtBibliography.TabIndex = 5
        Me.txtBibliography.Z_Val_FieldReference = Nothing
        Me.txtBibliography.Z_Val_MaskEdit = ""
        Me.txtBibliography.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtBibliography.Z_Val_Required = False
        Me.txtBibliography.Z_Val_ShowErrorIcon = False
        Me.txtBibliography.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtBibliography.Z_Val_ValidText = Nothing
        Me.txtBibliography.ZColumnName = "bibliography"
        Me.txtBibliography.ZControlId = 0
        Me.txtBibliography.ZDataType = Nothing
        Me.txtBibliography.ZIsKey = False
        Me.txtBibliography.ZNotesMiscKey = False
        Me.txtBibliography.ZScreenPartId = 0
        Me.txtBibliography.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel2.Location = New System.Drawing.Point(86, 349)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(88, 40)
        Me.SwLabel2.TabIndex = 6
        Me.SwLabel2.Text = "Triggers:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'fgWhere
        '
        Me.fgWhere.AllowEditing = False
        Me.fgWhere.ColumnInfo = resources.GetString("fgWhere.ColumnInfo")
        Me.fgWhere.ExtendLastCol = True
        Me.fgWhere.Location = New System.Drawing.Point(198, 348)
        Me.fgWhere.Name = "fgWhere"
        Me.fgWhere.Rows.Count = 1
        Me.fgWhere.Rows.DefaultSize = 23
        Me.fgWhere.Size = New System.Drawing.Size(613, 151)
        Me.fgWhere.StyleInfo = resources.GetString("fgWhere.StyleInfo")
        Me.fgWhere.TabIndex = 8
        Me.fgWhere.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'pbConfigure
        '
        Me.pbConfigure.Location = New System.Drawing.Point(89, 403)
        Me.pbConfigure.Name = "pbConfigure"
        Me.pbConfigure.Size = New System.Drawing.Size(103, 33)
        Me.pbConfigure.TabIndex = 7
        Me.pbConfigure.Text = "Configure"
        Me.pbConfigure.ZControlId = 0
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(198, 505)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(128, 26)
        Me.cmbStatus.TabIndex = 10
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'SwLabel24
        '
        Me.SwLabel24.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel24.Location = New System.Drawing.Point(86, 506)
        Me.SwLabel24.Name = "SwLabel24"
        Me.SwLabel24.Size = New System.Drawing.Size(72, 23)
        Me.SwLabel24.TabIndex = 9
        Me.SwLabel24.Text = "Status:"
        Me.SwLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel24.ZControlId = 0
        '
        'txtDecisionId
        '
        Me.txtDecisionId.BackColor = System.Drawing.SystemColors.Window
        Me.txtDecisionId.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDecisionId.Location = New System.Drawing.Point(367, 555)
        Me.txtDecisionId.MaxLength = 50
        Me.txtDecisionId.Name = "txtDecisionId"
        Me.txtDecisionId.Size = New System.Drawing.Size(54, 24)
        Me.txtDecisionId.TabIndex = 11
        Me.txtDecisionId.Visible = False
        Me.txtDecisionId.Z_Val_FieldReference = Nothing
        Me.txtDecisionId.Z_Val_MaskEdit = ""
        Me.txtDecisionId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDecisionId.Z_Val_Required = False
        Me.txtDecisionId.Z_Val_ShowErrorIcon = False
        Me.txtDecisionId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDecisionId.Z_Val_ValidText = Nothing
        Me.txtDecisionId.ZColumnName = "decision_id"
        Me.txtDecisionId.ZControlId = 0
        Me.txtDecisionId.ZDataType = "Number"
        Me.txtDecisionId.ZIsKey = True
        Me.txtDecisionId.ZNotesMiscKey = False
        Me.txtDecisionId.ZScreenPartId = 0
        Me.txtDecisionId.ZTableName = ""
        '
        'txtDecisionSql
        '
        Me.txtDecisionSql.BackColor = System.Drawing.SystemColors.Window
        Me.txtDecisionSql.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDecisionSql.Location = New System.Drawing.Point(442, 555)
        Me.txtDecisionSql.MaxLength = 50
        Me.txtDecisionSql.Name = "txtDecisionSql"
        Me.txtDecisionSql.Size = New System.Drawing.Size(54, 24)
        Me.txtDecisionSql.TabIndex = 12
        Me.txtDecisionSql.Visible = False
        Me.txtDecisionSql.Z_Val_FieldReference = Nothing
        Me.txtDecisionSql.Z_Val_MaskEdit = ""
        Me.txtDecisionSql.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDecisionSql.Z_Val_Required = False
        Me.txtDecisionSql.Z_Val_ShowErrorIcon = False
        Me.txtDecisionSql.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDecisionSql.Z_Val_ValidText = Nothing
        Me.txtDecisionSql.ZColumnName = "decision_sql"
        Me.txtDecisionSql.ZControlId = 0
        Me.txtDecisionSql.ZDataType = Nothing
        Me.txtDecisionSql.ZIsKey = False
        Me.txtDecisionSql.ZNotesMiscKey = False
        Me.txtDecisionSql.ZScreenPartId = 0
        Me.txtDecisionSql.ZTableName = ""
        '
        'txtRuleType
        '
        Me.txtRuleType.BackColor = System.Drawing.SystemColors.Window
        Me.txtRuleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRuleType.Location = New System.Drawing.Point(522, 557)
        Me.txtRuleType.MaxLength = 50
        Me.txtRuleType.Name = "txtRuleType"
        Me.txtRuleType.Size = New System.Drawing.Size(39, 24)
        Me.txtRuleType.TabIndex = 102
        Me.txtRuleType.Visible = False
        Me.txtRuleType.Z_Val_FieldReference = Nothing
        Me.txtRuleType.Z_Val_MaskEdit = ""
        Me.txtRuleType.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtRuleType.Z_Val_Required = False
        Me.txtRuleType.Z_Val_ShowErrorIcon = False
        Me.txtRuleType.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtRuleType.Z_Val_ValidText = Nothing
        Me.txtRuleType.ZColumnName = "rule_type"
        Me.txtRuleType.ZControlId = 0
        Me.txtRuleType.ZDataType = Nothing
        Me.txtRuleType.ZIsKey = False
        Me.txtRuleType.ZNotesMiscKey = False
        Me.txtRuleType.ZScreenPartId = 0
        Me.txtRuleType.ZTableName = ""
        '
        'txtMedlineCode
        '
        Me.txtMedlineCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedlineCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedlineCode.Location = New System.Drawing.Point(746, 312)
        Me.txtMedlineCode.MaxLength = 50
        Me.txtMedlineCode.Name = "txtMedlineCode"
        Me.txtMedlineCode.Size = New System.Drawing.Size(65, 24)
        Me.txtMedlineCode.TabIndex = 103
        Me.txtMedlineCode.Z_Val_FieldReference = Nothing
        Me.txtMedlineCode.Z_Val_MaskEdit = ""
        Me.txtMedlineCode.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtMedlineCode.Z_Val_Required = False
        Me.txtMedlineCode.Z_Val_ShowErrorIcon = False
        Me.txtMedlineCode.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtMedlineCode.Z_Val_ValidText = Nothing
        Me.txtMedlineCode.ZColumnName = "medline_code"
        Me.txtMedlineCode.ZControlId = 0
        Me.txtMedlineCode.ZDataType = Nothing
        Me.txtMedlineCode.ZIsKey = False
        Me.txtMedlineCode.ZNotesMiscKey = False
        Me.txtMedlineCode.ZScreenPartId = 0
        Me.txtMedlineCode.ZTableName = ""
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel3.Location = New System.Drawing.Point(639, 303)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(109, 40)
        Me.SwLabel3.TabIndex = 104
        Me.SwLabel3.Text = "Medline Code:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'cbLaboratory
        '
        Me.cbLaboratory.BackColor = System.Drawing.Color.Transparent
        Me.cbLaboratory.Location = New System.Drawing.Point(497, 312)
        Me.cbLaboratory.Name = "cbLaboratory"
        Me.cbLaboratory.Size = New System.Drawing.Size(112, 24)
        Me.cbLaboratory.TabIndex = 107
        Me.cbLaboratory.Text = "Laboratory"
        Me.cbLaboratory.UseVisualStyleBackColor = False
        Me.cbLaboratory.ZCheckedColor = 0
        Me.cbLaboratory.ZColumnName = ""
        Me.cbLaboratory.ZControlId = 0
        Me.cbLaboratory.ZDatabaseValue = Nothing
        Me.cbLaboratory.ZIsKey = False
        Me.cbLaboratory.ZSaveValue = "2"
        Me.cbLaboratory.ZTableName = ""
        '
        'cbDiagnosis
        '
        Me.cbDiagnosis.BackColor = System.Drawing.Color.Transparent
        Me.cbDiagnosis.Location = New System.Drawing.Point(198, 312)
        Me.cbDiagnosis.Name = "cbDiagnosis"
        Me.cbDiagnosis.Size = New System.Drawing.Size(112, 24)
        Me.cbDiagnosis.TabIndex = 106
        Me.cbDiagnosis.Text = "Diagnosis"
        Me.cbDiagnosis.UseVisualStyleBackColor = False
        Me.cbDiagnosis.ZCheckedColor = 0
        Me.cbDiagnosis.ZColumnName = ""
        Me.cbDiagnosis.ZControlId = 0
        Me.cbDiagnosis.ZDatabaseValue = Nothing
        Me.cbDiagnosis.ZIsKey = False
        Me.cbDiagnosis.ZSaveValue = "0"
        Me.cbDiagnosis.ZTableName = ""
        '
        'cbMedications
        '
        Me.cbMedications.BackColor = System.Drawing.Color.Transparent
        Me.cbMedications.Location = New System.Drawing.Point(345, 312)
        Me.cbMedications.Name = "cbMedications"
        Me.cbMedications.Size = New System.Drawing.Size(128, 24)
        Me.cbMedications.TabIndex = 105
        Me.cbMedications.Text = "Medications"
        Me.cbMedications.UseVisualStyleBackColor = False
        Me.cbMedications.ZCheckedColor = 0
        Me.cbMedications.ZColumnName = ""
        Me.cbMedications.ZControlId = 0
        Me.cbMedications.ZDatabaseValue = Nothing
        Me.cbMedications.ZIsKey = False
        Me.cbMedications.ZSaveValue = "1"
        Me.cbMedications.ZTableName = ""
        '
        'txtMedlineType
        '
        Me.txtMedlineType.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedlineType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedlineType.Location = New System.Drawing.Point(722, 539)
        Me.txtMedlineType.MaxLength = 50
        Me.txtMedlineType.Name = "txtMedlineType"
        Me.txtMedlineType.Size = New System.Drawing.Size(65, 24)
        Me.txtMedlineType.TabIndex = 108
        Me.txtMedlineType.Z_Val_FieldReference = Nothing
        Me.txtMedlineType.Z_Val_MaskEdit = ""
        Me.txtMedlineType.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtMedlineType.Z_Val_Required = False
        Me.txtMedlineType.Z_Val_ShowErrorIcon = False
        Me.txtMedlineType.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtMedlineType.Z_Val_ValidText = Nothing
        Me.txtMedlineType.ZColumnName = "medline_type"
        Me.txtMedlineType.ZControlId = 0
        Me.txtMedlineType.ZDataType = Nothing
        Me.txtMedlineType.ZIsKey = False
        Me.txtMedlineType.ZNotesMiscKey = False
        Me.txtMedlineType.ZScreenPartId = 0
        Me.txtMedlineType.ZTableName = ""
        '
        'ClinicalDecisionsEdit2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 535)
        Me.Controls.Add(Me.txtMedlineType)
        Me.Controls.Add(Me.cbLaboratory)
        Me.Controls.Add(Me.cbDiagnosis)
        Me.Controls.Add(Me.cbMedications)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtMedlineCode)
        Me.Controls.Add(Me.txtRuleType)
        Me.Controls.Add(Me.txtDecisionSql)
        Me.Controls.Add(Me.txtDecisionId)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.SwLabel24)
        Me.Controls.Add(Me.pbConfigure)
        Me.Controls.Add(Me.fgWhere)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.txtBibliography)
        Me.Controls.Add(Me.SwLabel23)
        Me.Controls.Add(Me.SwLabel22)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtDescription)
        Me.Name = "ClinicalDecisionsEdit2"
        Me.Text = "Clinical Decisions Edit"
        Me.ZTableName = "clinical_decisions"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.txtName, 0)
        Me.Controls.SetChildIndex(Me.SwLabel22, 0)
        Me.Controls.SetChildIndex(Me.SwLabel23, 0)
        Me.Controls.SetChildIndex(Me.txtBibliography, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.fgWhere, 0)
        Me.Controls.SetChildIndex(Me.pbConfigure, 0)
        Me.Controls.SetChildIndex(Me.SwLabel24, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.txtDecisionId, 0)
        Me.Controls.SetChildIndex(Me.txtDecisionSql, 0)
        Me.Controls.SetChildIndex(Me.txtRuleType, 0)
        Me.Controls.SetChildIndex(Me.txtMedlineCode, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.cbMedications, 0)
        Me.Controls.SetChildIndex(Me.cbDiagnosis, 0)
        Me.Controls.SetChildIndex(Me.cbLaboratory, 0)
        Me.Controls.SetChildIndex(Me.txtMedlineType, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgWhere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SwLabel23 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel22 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtName As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtBibliography As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents fgWhere As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents pbConfigure As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel24 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDecisionId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDecisionSql As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtRuleType As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtMedlineCode As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cbLaboratory As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents cbDiagnosis As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents cbMedications As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents txtMedlineType As Melralin.Solutions.swWindowControls.swTextBox

End Class
