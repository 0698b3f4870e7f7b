<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubluxationAreaEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtArea As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtSeqNo As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSubluxationAreaId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtArea = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtSeqNo = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtSubluxationAreaId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 168)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        Me.swButtonClose.TabIndex = 1
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(192, 16)
        Me.txtArea.MaxLength = 20
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(160, 24)
        Me.txtArea.TabIndex = 1
        Me.txtArea.Text = ""
        Me.txtArea.Z_Val_FieldReference = Nothing
        Me.txtArea.Z_Val_MaskEdit = ""
        Me.txtArea.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtArea.Z_Val_Required = False
        Me.txtArea.Z_Val_ShowErrorIcon = False
        Me.txtArea.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtArea.Z_Val_ValidText = Nothing
        Me.txtArea.ZColumnName = "area"
        Me.txtArea.ZControlId = 0
        Me.txtArea.ZDataType = ""
        Me.txtArea.ZIsKey = False
        Me.txtArea.ZNotesMiscKey = False
        Me.txtArea.ZScreenPartId = 0
        Me.txtArea.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 16)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.TabIndex = 0
        Me.SwLabel2.Text = "Area:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSeqNo
        '
        Me.txtSeqNo.Location = New System.Drawing.Point(432, 112)
        Me.txtSeqNo.MaxLength = 60
        Me.txtSeqNo.Name = "txtSeqNo"
        Me.txtSeqNo.Size = New System.Drawing.Size(56, 24)
        Me.txtSeqNo.TabIndex = 4
        Me.txtSeqNo.Text = ""
        Me.txtSeqNo.Visible = False
        Me.txtSeqNo.Z_Val_FieldReference = Nothing
        Me.txtSeqNo.Z_Val_MaskEdit = ""
        Me.txtSeqNo.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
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
        'txtSubluxationAreaId
        '
        Me.txtSubluxationAreaId.Location = New System.Drawing.Point(328, 112)
        Me.txtSubluxationAreaId.MaxLength = 60
        Me.txtSubluxationAreaId.Name = "txtSubluxationAreaId"
        Me.txtSubluxationAreaId.Size = New System.Drawing.Size(112, 24)
        Me.txtSubluxationAreaId.TabIndex = 5
        Me.txtSubluxationAreaId.Text = ""
        Me.txtSubluxationAreaId.Visible = False
        Me.txtSubluxationAreaId.Z_Val_FieldReference = Nothing
        Me.txtSubluxationAreaId.Z_Val_MaskEdit = ""
        Me.txtSubluxationAreaId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtSubluxationAreaId.Z_Val_Required = False
        Me.txtSubluxationAreaId.Z_Val_ShowErrorIcon = False
        Me.txtSubluxationAreaId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtSubluxationAreaId.Z_Val_ValidText = Nothing
        Me.txtSubluxationAreaId.ZColumnName = "subluxation_area_id"
        Me.txtSubluxationAreaId.ZControlId = 0
        Me.txtSubluxationAreaId.ZDataType = "Number"
        Me.txtSubluxationAreaId.ZIsKey = True
        Me.txtSubluxationAreaId.ZNotesMiscKey = False
        Me.txtSubluxationAreaId.ZScreenPartId = 0
        Me.txtSubluxationAreaId.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(192, 80)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 17
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 80)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel3.TabIndex = 16
        Me.SwLabel3.Text = "Status:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(88, 48)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.TabIndex = 19
        Me.SwLabel4.Text = "Default:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox1
        '
        Me.SwTextBox1.Location = New System.Drawing.Point(192, 48)
        Me.SwTextBox1.MaxLength = 40
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.Size = New System.Drawing.Size(344, 24)
        Me.SwTextBox1.TabIndex = 20
        Me.SwTextBox1.Text = ""
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "default_desc"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = ""
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SubluxationAreaEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(546, 168)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtSubluxationAreaId)
        Me.Controls.Add(Me.txtSeqNo)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtArea)
        Me.Name = "SubluxationAreaEdit"
        Me.Text = "Subluxation Area Edit"
        Me.ZScreenId = 533
        Me.ZTableName = "subluxation_areas"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtArea, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtSeqNo, 0)
        Me.Controls.SetChildIndex(Me.txtSubluxationAreaId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
