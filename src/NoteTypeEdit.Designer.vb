Imports Melralin.Solutions.swfrmStandardSave
Imports Melralin.Solutions.swWindowControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NoteTypeEdit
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
    Friend WithEvents txtScreenPartId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtScreenPartId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 176)
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 24)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 1
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(200, 24)
        Me.txtDescription.MaxLength = 50
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(424, 24)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.Text = ""
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'txtScreenPartId
        '
        Me.txtScreenPartId.Location = New System.Drawing.Point(480, 136)
        Me.txtScreenPartId.MaxLength = 14
        Me.txtScreenPartId.Name = "txtScreenPartId"
        Me.txtScreenPartId.Size = New System.Drawing.Size(59, 24)
        Me.txtScreenPartId.TabIndex = 11
        Me.txtScreenPartId.Text = ""
        Me.txtScreenPartId.Visible = False
        Me.txtScreenPartId.Z_Val_FieldReference = Nothing
        Me.txtScreenPartId.Z_Val_MaskEdit = ""
        Me.txtScreenPartId.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtScreenPartId.Z_Val_Required = False
        Me.txtScreenPartId.Z_Val_ShowErrorIcon = False
        Me.txtScreenPartId.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtScreenPartId.Z_Val_ValidText = Nothing
        Me.txtScreenPartId.ZColumnName = "screen_part_id"
        Me.txtScreenPartId.ZControlId = 0
        Me.txtScreenPartId.ZDataType = "Number"
        Me.txtScreenPartId.ZIsKey = True
        Me.txtScreenPartId.ZNotesMiscKey = False
        Me.txtScreenPartId.ZScreenPartId = 0
        Me.txtScreenPartId.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(200, 56)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 13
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
        Me.SwLabel3.Location = New System.Drawing.Point(88, 56)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel3.TabIndex = 12
        Me.SwLabel3.Text = "Status:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NoteTypeEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(666, 176)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtScreenPartId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "NoteTypeEdit"
        Me.Text = "Note Type Edit"
        Me.ZScreenId = 507
        Me.ZTableName = "screen_part"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtScreenPartId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
