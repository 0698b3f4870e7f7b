Partial Public Class LanguagesEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtLanguageId As Melralin.Solutions.swWindowControls.swTextBox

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

    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblDescription As Melralin.Solutions.swWindowControls.swLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDescription = New Melralin.Solutions.swWindowControls.swLabel()
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox()
        Me.lblStatus = New Melralin.Solutions.swWindowControls.swLabel()
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel()
        Me.txtLanguageId = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 174)
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Location = New System.Drawing.Point(88, 14)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(88, 23)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDescription.ZControlId = 0
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtDescription.Location = New System.Drawing.Point(184, 14)
        Me.txtDescription.MaxLength = 50
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(368, 24)
        Me.txtDescription.TabIndex = 1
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
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(184, 78)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 15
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
        Me.lblStatus.Location = New System.Drawing.Point(88, 79)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(88, 23)
        Me.lblStatus.TabIndex = 14
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.ZControlId = 0
        '
        'SwTextBox1
        '
        Me.SwTextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.SwTextBox1.Location = New System.Drawing.Point(184, 46)
        Me.SwTextBox1.MaxLength = 9
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.ReadOnly = True
        Me.SwTextBox1.Size = New System.Drawing.Size(368, 24)
        Me.SwTextBox1.TabIndex = 16
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "iso2_code"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 47)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel1.TabIndex = 17
        Me.SwLabel1.Text = "ISO Code:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtLanguageId
        '
        Me.txtLanguageId.Location = New System.Drawing.Point(494, 135)
        Me.txtLanguageId.Name = "txtLanguageId"
        Me.txtLanguageId.Size = New System.Drawing.Size(56, 24)
        Me.txtLanguageId.TabIndex = 31
        Me.txtLanguageId.Visible = False
        Me.txtLanguageId.Z_Val_FieldReference = Nothing
        Me.txtLanguageId.Z_Val_MaskEdit = ""
        Me.txtLanguageId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtLanguageId.Z_Val_Required = False
        Me.txtLanguageId.Z_Val_ShowErrorIcon = False
        Me.txtLanguageId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtLanguageId.Z_Val_ValidText = Nothing
        Me.txtLanguageId.ZColumnName = "language_id"
        Me.txtLanguageId.ZControlId = 0
        Me.txtLanguageId.ZDataType = "Number"
        Me.txtLanguageId.ZIsKey = True
        Me.txtLanguageId.ZNotesMiscKey = False
        Me.txtLanguageId.ZScreenPartId = 0
        Me.txtLanguageId.ZTableName = Nothing
        '
        'LanguagesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(562, 174)
        Me.Controls.Add(Me.txtLanguageId)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Name = "LanguagesEdit"
        Me.Text = "Languages Edit"
        Me.ZTableName = "language"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtLanguageId, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
