Partial Class ImageAreaEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents lblDescription As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtImageId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblCoordinates As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents SwButton1 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents txtImageAreasId As Melralin.Solutions.swWindowControls.swTextBox

    Friend WithEvents txtDiscipline As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblDiscipline As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSelectedColor As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtToolTip As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblToolTip As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents lblStatus As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtLanguageId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtTranslation As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblTranslation As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtCoordinates As Melralin.Solutions.swWindowControls.swTextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDescription = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtImageId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtCoordinates = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblCoordinates = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtImageAreasId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtSelectedColor = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SwButton1 = New Melralin.Solutions.swWindowControls.swButton
        Me.txtDiscipline = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblDiscipline = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtToolTip = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblToolTip = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.lblStatus = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtLanguageId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtTranslation = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblTranslation = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 184)
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Location = New System.Drawing.Point(88, 40)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(100, 40)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Area / Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDescription.ZControlId = 0
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(200, 48)
        Me.txtDescription.MaxLength = 100
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(424, 24)
        Me.txtDescription.TabIndex = 4
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = CType(0, Long)
        Me.txtDescription.ZDataType = Nothing
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = CType(0, Long)
        Me.txtDescription.ZTableName = Nothing
        '
        'txtImageId
        '
        Me.txtImageId.Location = New System.Drawing.Point(424, 168)
        Me.txtImageId.MaxLength = 14
        Me.txtImageId.Name = "txtImageId"
        Me.txtImageId.Size = New System.Drawing.Size(59, 24)
        Me.txtImageId.TabIndex = 11
        Me.txtImageId.Visible = False
        Me.txtImageId.Z_Val_FieldReference = Nothing
        Me.txtImageId.Z_Val_MaskEdit = ""
        Me.txtImageId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtImageId.Z_Val_Required = False
        Me.txtImageId.Z_Val_ShowErrorIcon = False
        Me.txtImageId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtImageId.Z_Val_ValidText = Nothing
        Me.txtImageId.ZColumnName = "image_id"
        Me.txtImageId.ZControlId = CType(0, Long)
        Me.txtImageId.ZDataType = "Number"
        Me.txtImageId.ZIsKey = True
        Me.txtImageId.ZNotesMiscKey = False
        Me.txtImageId.ZScreenPartId = CType(0, Long)
        Me.txtImageId.ZTableName = Nothing
        '
        'txtCoordinates
        '
        Me.txtCoordinates.Location = New System.Drawing.Point(200, 88)
        Me.txtCoordinates.MaxLength = 200
        Me.txtCoordinates.Name = "txtCoordinates"
        Me.txtCoordinates.Size = New System.Drawing.Size(424, 24)
        Me.txtCoordinates.TabIndex = 6
        Me.txtCoordinates.Z_Val_FieldReference = Nothing
        Me.txtCoordinates.Z_Val_MaskEdit = ""
        Me.txtCoordinates.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtCoordinates.Z_Val_Required = False
        Me.txtCoordinates.Z_Val_ShowErrorIcon = False
        Me.txtCoordinates.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtCoordinates.Z_Val_ValidText = Nothing
        Me.txtCoordinates.ZColumnName = "coordinates"
        Me.txtCoordinates.ZControlId = CType(0, Long)
        Me.txtCoordinates.ZDataType = Nothing
        Me.txtCoordinates.ZIsKey = False
        Me.txtCoordinates.ZNotesMiscKey = False
        Me.txtCoordinates.ZScreenPartId = CType(0, Long)
        Me.txtCoordinates.ZTableName = Nothing
        '
        'lblCoordinates
        '
        Me.lblCoordinates.BackColor = System.Drawing.Color.Transparent
        Me.lblCoordinates.Location = New System.Drawing.Point(88, 88)
        Me.lblCoordinates.Name = "lblCoordinates"
        Me.lblCoordinates.Size = New System.Drawing.Size(120, 24)
        Me.lblCoordinates.TabIndex = 5
        Me.lblCoordinates.Text = "Coordinates:"
        Me.lblCoordinates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCoordinates.ZControlId = 0
        '
        'txtImageAreasId
        '
        Me.txtImageAreasId.Location = New System.Drawing.Point(512, 168)
        Me.txtImageAreasId.MaxLength = 14
        Me.txtImageAreasId.Name = "txtImageAreasId"
        Me.txtImageAreasId.Size = New System.Drawing.Size(59, 24)
        Me.txtImageAreasId.TabIndex = 15
        Me.txtImageAreasId.Visible = False
        Me.txtImageAreasId.Z_Val_FieldReference = Nothing
        Me.txtImageAreasId.Z_Val_MaskEdit = ""
        Me.txtImageAreasId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtImageAreasId.Z_Val_Required = False
        Me.txtImageAreasId.Z_Val_ShowErrorIcon = False
        Me.txtImageAreasId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtImageAreasId.Z_Val_ValidText = Nothing
        Me.txtImageAreasId.ZColumnName = "image_areas_id"
        Me.txtImageAreasId.ZControlId = CType(0, Long)
        Me.txtImageAreasId.ZDataType = "Number"
        Me.txtImageAreasId.ZIsKey = True
        Me.txtImageAreasId.ZNotesMiscKey = False
        Me.txtImageAreasId.ZScreenPartId = CType(0, Long)
        Me.txtImageAreasId.ZTableName = Nothing
        '
        'txtSelectedColor
        '
        Me.txtSelectedColor.Location = New System.Drawing.Point(200, 152)
        Me.txtSelectedColor.MaxLength = 100
        Me.txtSelectedColor.Name = "txtSelectedColor"
        Me.txtSelectedColor.ReadOnly = True
        Me.txtSelectedColor.Size = New System.Drawing.Size(392, 24)
        Me.txtSelectedColor.TabIndex = 17
        Me.txtSelectedColor.Visible = False
        Me.txtSelectedColor.Z_Val_FieldReference = Nothing
        Me.txtSelectedColor.Z_Val_MaskEdit = ""
        Me.txtSelectedColor.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtSelectedColor.Z_Val_Required = False
        Me.txtSelectedColor.Z_Val_ShowErrorIcon = False
        Me.txtSelectedColor.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtSelectedColor.Z_Val_ValidText = Nothing
        Me.txtSelectedColor.ZColumnName = "selected_color"
        Me.txtSelectedColor.ZControlId = CType(0, Long)
        Me.txtSelectedColor.ZDataType = "Number"
        Me.txtSelectedColor.ZIsKey = False
        Me.txtSelectedColor.ZNotesMiscKey = False
        Me.txtSelectedColor.ZScreenPartId = CType(0, Long)
        Me.txtSelectedColor.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 152)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(120, 24)
        Me.SwLabel3.TabIndex = 16
        Me.SwLabel3.Text = "Selected Color:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.Visible = False
        Me.SwLabel3.ZControlId = 0
        '
        'SwButton1
        '
        Me.SwButton1.Location = New System.Drawing.Point(592, 152)
        Me.SwButton1.Name = "SwButton1"
        Me.SwButton1.Size = New System.Drawing.Size(32, 23)
        Me.SwButton1.TabIndex = 18
        Me.SwButton1.Visible = False
        Me.SwButton1.ZControlId = 0
        '
        'txtDiscipline
        '
        Me.txtDiscipline.Location = New System.Drawing.Point(200, 8)
        Me.txtDiscipline.MaxLength = 50
        Me.txtDiscipline.Name = "txtDiscipline"
        Me.txtDiscipline.ReadOnly = True
        Me.txtDiscipline.Size = New System.Drawing.Size(424, 24)
        Me.txtDiscipline.TabIndex = 2
        Me.txtDiscipline.Z_Val_FieldReference = Nothing
        Me.txtDiscipline.Z_Val_MaskEdit = ""
        Me.txtDiscipline.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtDiscipline.Z_Val_Required = False
        Me.txtDiscipline.Z_Val_ShowErrorIcon = False
        Me.txtDiscipline.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtDiscipline.Z_Val_ValidText = Nothing
        Me.txtDiscipline.ZColumnName = ""
        Me.txtDiscipline.ZControlId = CType(0, Long)
        Me.txtDiscipline.ZDataType = Nothing
        Me.txtDiscipline.ZIsKey = False
        Me.txtDiscipline.ZNotesMiscKey = False
        Me.txtDiscipline.ZScreenPartId = CType(0, Long)
        Me.txtDiscipline.ZTableName = Nothing
        '
        'lblDiscipline
        '
        Me.lblDiscipline.BackColor = System.Drawing.Color.Transparent
        Me.lblDiscipline.Location = New System.Drawing.Point(88, 8)
        Me.lblDiscipline.Name = "lblDiscipline"
        Me.lblDiscipline.Size = New System.Drawing.Size(100, 23)
        Me.lblDiscipline.TabIndex = 1
        Me.lblDiscipline.Text = "Discipline:"
        Me.lblDiscipline.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDiscipline.ZControlId = 0
        '
        'txtToolTip
        '
        Me.txtToolTip.Location = New System.Drawing.Point(200, 120)
        Me.txtToolTip.MaxLength = 50
        Me.txtToolTip.Name = "txtToolTip"
        Me.txtToolTip.Size = New System.Drawing.Size(424, 24)
        Me.txtToolTip.TabIndex = 8
        Me.txtToolTip.Z_Val_FieldReference = Nothing
        Me.txtToolTip.Z_Val_MaskEdit = ""
        Me.txtToolTip.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtToolTip.Z_Val_Required = False
        Me.txtToolTip.Z_Val_ShowErrorIcon = False
        Me.txtToolTip.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtToolTip.Z_Val_ValidText = Nothing
        Me.txtToolTip.ZColumnName = "tooltip_text"
        Me.txtToolTip.ZControlId = CType(0, Long)
        Me.txtToolTip.ZDataType = Nothing
        Me.txtToolTip.ZIsKey = False
        Me.txtToolTip.ZNotesMiscKey = False
        Me.txtToolTip.ZScreenPartId = CType(0, Long)
        Me.txtToolTip.ZTableName = Nothing
        '
        'lblToolTip
        '
        Me.lblToolTip.BackColor = System.Drawing.Color.Transparent
        Me.lblToolTip.Location = New System.Drawing.Point(88, 120)
        Me.lblToolTip.Name = "lblToolTip"
        Me.lblToolTip.Size = New System.Drawing.Size(120, 24)
        Me.lblToolTip.TabIndex = 7
        Me.lblToolTip.Text = "Tooltip:"
        Me.lblToolTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblToolTip.ZControlId = 0
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(200, 152)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 10
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = CType(-11, Long)
        Me.cmbStatus.ZControlId = CType(0, Long)
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Location = New System.Drawing.Point(88, 152)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.ZControlId = 0
        '
        'txtLanguageId
        '
        Me.txtLanguageId.Location = New System.Drawing.Point(598, 160)
        Me.txtLanguageId.MaxLength = 14
        Me.txtLanguageId.Name = "txtLanguageId"
        Me.txtLanguageId.Size = New System.Drawing.Size(59, 24)
        Me.txtLanguageId.TabIndex = 19
        Me.txtLanguageId.Visible = False
        Me.txtLanguageId.Z_Val_FieldReference = Nothing
        Me.txtLanguageId.Z_Val_MaskEdit = ""
        Me.txtLanguageId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtLanguageId.Z_Val_Required = False
        Me.txtLanguageId.Z_Val_ShowErrorIcon = False
        Me.txtLanguageId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtLanguageId.Z_Val_ValidText = Nothing
        Me.txtLanguageId.ZColumnName = ""
        Me.txtLanguageId.ZControlId = CType(0, Long)
        Me.txtLanguageId.ZDataType = "Number"
        Me.txtLanguageId.ZIsKey = True
        Me.txtLanguageId.ZNotesMiscKey = False
        Me.txtLanguageId.ZScreenPartId = CType(0, Long)
        Me.txtLanguageId.ZTableName = Nothing
        '
        'txtTranslation
        '
        Me.txtTranslation.Location = New System.Drawing.Point(200, 88)
        Me.txtTranslation.MaxLength = 200
        Me.txtTranslation.Name = "txtTranslation"
        Me.txtTranslation.Size = New System.Drawing.Size(424, 24)
        Me.txtTranslation.TabIndex = 21
        Me.txtTranslation.Visible = False
        Me.txtTranslation.Z_Val_FieldReference = Nothing
        Me.txtTranslation.Z_Val_MaskEdit = ""
        Me.txtTranslation.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.NONE
        Me.txtTranslation.Z_Val_Required = False
        Me.txtTranslation.Z_Val_ShowErrorIcon = False
        Me.txtTranslation.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtTranslation.Z_Val_ValidText = Nothing
        Me.txtTranslation.ZColumnName = ""
        Me.txtTranslation.ZControlId = CType(0, Long)
        Me.txtTranslation.ZDataType = Nothing
        Me.txtTranslation.ZIsKey = False
        Me.txtTranslation.ZNotesMiscKey = False
        Me.txtTranslation.ZScreenPartId = CType(0, Long)
        Me.txtTranslation.ZTableName = Nothing
        '
        'lblTranslation
        '
        Me.lblTranslation.BackColor = System.Drawing.Color.Transparent
        Me.lblTranslation.Location = New System.Drawing.Point(88, 80)
        Me.lblTranslation.Name = "lblTranslation"
        Me.lblTranslation.Size = New System.Drawing.Size(100, 40)
        Me.lblTranslation.TabIndex = 20
        Me.lblTranslation.Text = "Area / Translation:"
        Me.lblTranslation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTranslation.Visible = False
        Me.lblTranslation.ZControlId = 0
        '
        'ImageAreaEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(666, 184)
        Me.Controls.Add(Me.txtToolTip)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblToolTip)
        Me.Controls.Add(Me.txtDiscipline)
        Me.Controls.Add(Me.lblDiscipline)
        Me.Controls.Add(Me.SwButton1)
        Me.Controls.Add(Me.txtSelectedColor)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtImageAreasId)
        Me.Controls.Add(Me.txtCoordinates)
        Me.Controls.Add(Me.lblCoordinates)
        Me.Controls.Add(Me.txtImageId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtLanguageId)
        Me.Controls.Add(Me.txtTranslation)
        Me.Controls.Add(Me.lblTranslation)
        Me.Name = "ImageAreaEdit"
        Me.Text = "Image Area Edit"
        Me.ZScreenId = CType(525, Long)
        Me.ZTableName = "image_areas"
        Me.Controls.SetChildIndex(Me.lblTranslation, 0)
        Me.Controls.SetChildIndex(Me.txtTranslation, 0)
        Me.Controls.SetChildIndex(Me.txtLanguageId, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtImageId, 0)
        Me.Controls.SetChildIndex(Me.lblCoordinates, 0)
        Me.Controls.SetChildIndex(Me.txtCoordinates, 0)
        Me.Controls.SetChildIndex(Me.txtImageAreasId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.txtSelectedColor, 0)
        Me.Controls.SetChildIndex(Me.SwButton1, 0)
        Me.Controls.SetChildIndex(Me.lblDiscipline, 0)
        Me.Controls.SetChildIndex(Me.txtDiscipline, 0)
        Me.Controls.SetChildIndex(Me.lblToolTip, 0)
        Me.Controls.SetChildIndex(Me.lblStatus, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.Controls.SetChildIndex(Me.txtToolTip, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
