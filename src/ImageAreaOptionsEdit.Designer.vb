<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ImageAreaOptionsEdit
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
    Friend WithEvents txtImageId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents txtImageAreasId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDiscipline As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtOptionId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtImageArea As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbOptionType As Melralin.Solutions.swWindowControls.swComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtImageId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtImageAreasId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.txtDiscipline = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtOptionId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtImageArea = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbOptionType = New Melralin.Solutions.swWindowControls.swComboBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 176)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 104)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(112, 24)
        Me.SwLabel1.TabIndex = 6
        Me.SwLabel1.Text = "Option Name:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(200, 104)
        Me.txtDescription.MaxLength = 50
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(424, 24)
        Me.txtDescription.TabIndex = 7
        Me.txtDescription.Text = ""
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
        'txtImageId
        '
        Me.txtImageId.Location = New System.Drawing.Point(424, 136)
        Me.txtImageId.MaxLength = 14
        Me.txtImageId.Name = "txtImageId"
        Me.txtImageId.Size = New System.Drawing.Size(59, 24)
        Me.txtImageId.TabIndex = 11
        Me.txtImageId.Text = ""
        Me.txtImageId.Visible = False
        Me.txtImageId.Z_Val_FieldReference = Nothing
        Me.txtImageId.Z_Val_MaskEdit = ""
        Me.txtImageId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtImageId.Z_Val_Required = False
        Me.txtImageId.Z_Val_ShowErrorIcon = False
        Me.txtImageId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtImageId.Z_Val_ValidText = Nothing
        Me.txtImageId.ZColumnName = "image_id"
        Me.txtImageId.ZControlId = 0
        Me.txtImageId.ZDataType = "Number"
        Me.txtImageId.ZIsKey = True
        Me.txtImageId.ZNotesMiscKey = False
        Me.txtImageId.ZScreenPartId = 0
        Me.txtImageId.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 72)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(104, 24)
        Me.SwLabel2.TabIndex = 4
        Me.SwLabel2.Text = "Option Type:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtImageAreasId
        '
        Me.txtImageAreasId.Location = New System.Drawing.Point(512, 136)
        Me.txtImageAreasId.MaxLength = 14
        Me.txtImageAreasId.Name = "txtImageAreasId"
        Me.txtImageAreasId.Size = New System.Drawing.Size(59, 24)
        Me.txtImageAreasId.TabIndex = 15
        Me.txtImageAreasId.Text = ""
        Me.txtImageAreasId.Visible = False
        Me.txtImageAreasId.Z_Val_FieldReference = Nothing
        Me.txtImageAreasId.Z_Val_MaskEdit = ""
        Me.txtImageAreasId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtImageAreasId.Z_Val_Required = False
        Me.txtImageAreasId.Z_Val_ShowErrorIcon = False
        Me.txtImageAreasId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtImageAreasId.Z_Val_ValidText = Nothing
        Me.txtImageAreasId.ZColumnName = "image_areas_id"
        Me.txtImageAreasId.ZControlId = 0
        Me.txtImageAreasId.ZDataType = "Number"
        Me.txtImageAreasId.ZIsKey = True
        Me.txtImageAreasId.ZNotesMiscKey = False
        Me.txtImageAreasId.ZScreenPartId = 0
        Me.txtImageAreasId.ZTableName = Nothing
        '
        'txtDiscipline
        '
        Me.txtDiscipline.Location = New System.Drawing.Point(200, 8)
        Me.txtDiscipline.MaxLength = 50
        Me.txtDiscipline.Name = "txtDiscipline"
        Me.txtDiscipline.ReadOnly = True
        Me.txtDiscipline.Size = New System.Drawing.Size(424, 24)
        Me.txtDiscipline.TabIndex = 1
        Me.txtDiscipline.Text = ""
        Me.txtDiscipline.Z_Val_FieldReference = Nothing
        Me.txtDiscipline.Z_Val_MaskEdit = ""
        Me.txtDiscipline.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtDiscipline.Z_Val_Required = False
        Me.txtDiscipline.Z_Val_ShowErrorIcon = False
        Me.txtDiscipline.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtDiscipline.Z_Val_ValidText = Nothing
        Me.txtDiscipline.ZColumnName = ""
        Me.txtDiscipline.ZControlId = 0
        Me.txtDiscipline.ZDataType = Nothing
        Me.txtDiscipline.ZIsKey = False
        Me.txtDiscipline.ZNotesMiscKey = False
        Me.txtDiscipline.ZScreenPartId = 0
        Me.txtDiscipline.ZTableName = Nothing
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.TabIndex = 0
        Me.SwLabel4.Text = "Discipline:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOptionId
        '
        Me.txtOptionId.Location = New System.Drawing.Point(584, 136)
        Me.txtOptionId.MaxLength = 14
        Me.txtOptionId.Name = "txtOptionId"
        Me.txtOptionId.Size = New System.Drawing.Size(59, 24)
        Me.txtOptionId.TabIndex = 22
        Me.txtOptionId.Text = ""
        Me.txtOptionId.Visible = False
        Me.txtOptionId.Z_Val_FieldReference = Nothing
        Me.txtOptionId.Z_Val_MaskEdit = ""
        Me.txtOptionId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtOptionId.Z_Val_Required = False
        Me.txtOptionId.Z_Val_ShowErrorIcon = False
        Me.txtOptionId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtOptionId.Z_Val_ValidText = Nothing
        Me.txtOptionId.ZColumnName = "option_id"
        Me.txtOptionId.ZControlId = 0
        Me.txtOptionId.ZDataType = "Number"
        Me.txtOptionId.ZIsKey = True
        Me.txtOptionId.ZNotesMiscKey = False
        Me.txtOptionId.ZScreenPartId = 0
        Me.txtOptionId.ZTableName = Nothing
        '
        'txtImageArea
        '
        Me.txtImageArea.Location = New System.Drawing.Point(200, 40)
        Me.txtImageArea.MaxLength = 50
        Me.txtImageArea.Name = "txtImageArea"
        Me.txtImageArea.ReadOnly = True
        Me.txtImageArea.Size = New System.Drawing.Size(424, 24)
        Me.txtImageArea.TabIndex = 3
        Me.txtImageArea.Text = ""
        Me.txtImageArea.Z_Val_FieldReference = Nothing
        Me.txtImageArea.Z_Val_MaskEdit = ""
        Me.txtImageArea.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtImageArea.Z_Val_Required = False
        Me.txtImageArea.Z_Val_ShowErrorIcon = False
        Me.txtImageArea.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtImageArea.Z_Val_ValidText = Nothing
        Me.txtImageArea.ZColumnName = ""
        Me.txtImageArea.ZControlId = 0
        Me.txtImageArea.ZDataType = Nothing
        Me.txtImageArea.ZIsKey = False
        Me.txtImageArea.ZNotesMiscKey = False
        Me.txtImageArea.ZScreenPartId = 0
        Me.txtImageArea.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 40)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.TabIndex = 2
        Me.SwLabel3.Text = "Area:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbOptionType
        '
        Me.cmbOptionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOptionType.Location = New System.Drawing.Point(200, 72)
        Me.cmbOptionType.Name = "cmbOptionType"
        Me.cmbOptionType.Size = New System.Drawing.Size(216, 26)
        Me.cmbOptionType.TabIndex = 5
        Me.cmbOptionType.ZColumnName = "option_type"
        Me.cmbOptionType.ZComboBoxId = -22
        Me.cmbOptionType.ZControlId = 0
        Me.cmbOptionType.ZDataType = Nothing
        Me.cmbOptionType.ZIsKey = False
        Me.cmbOptionType.ZTableName = Nothing
        '
        'ImageAreaOptionsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(666, 176)
        Me.Controls.Add(Me.cmbOptionType)
        Me.Controls.Add(Me.txtImageArea)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtOptionId)
        Me.Controls.Add(Me.txtDiscipline)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.txtImageAreasId)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtImageId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "ImageAreaOptionsEdit"
        Me.Text = "Area Options Edit"
        Me.ZScreenId = 526
        Me.ZTableName = "image_areas_options"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtImageId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtImageAreasId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.txtDiscipline, 0)
        Me.Controls.SetChildIndex(Me.txtOptionId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.txtImageArea, 0)
        Me.Controls.SetChildIndex(Me.cmbOptionType, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
