Partial Class ImageAreaOptionTypes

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

    Friend WithEvents lblWorkflowName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblSelected As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents btnUp As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents BtnDown As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvOptionTypesSelected As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents lvOptionTypesAvailable As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents chOptionId As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvailableOptionId As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSelect As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents btnUnSelect As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents txtImageArea As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDiscipline As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtOptionId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbOptions As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents pbConfigTypes As Melralin.Solutions.swWindowControls.swButtonGeneric

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ImageAreaOptionTypes))
        Me.lvOptionTypesSelected = New Melralin.Solutions.swWindowControls.swListView
        Me.chOptionId = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.lvOptionTypesAvailable = New Melralin.Solutions.swWindowControls.swListView
        Me.chAvailableOptionId = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.lblWorkflowName = New Melralin.Solutions.swWindowControls.swLabel
        Me.lblSelected = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.btnUp = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.BtnDown = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.btnSelect = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.btnUnSelect = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.txtOptionId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtImageArea = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDiscipline = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbOptions = New Melralin.Solutions.swWindowControls.swComboBox
        Me.pbConfigTypes = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbConfigTypes)
        Me.pnlStandard.Controls.Add(Me.BtnDown)
        Me.pnlStandard.Controls.Add(Me.btnUp)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 456)
        Me.pnlStandard.Controls.SetChildIndex(Me.btnUp, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.BtnDown, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbConfigTypes, 0)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'lvOptionTypesSelected
        '
        Me.lvOptionTypesSelected.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chOptionId, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvOptionTypesSelected.FullRowSelect = True
        Me.lvOptionTypesSelected.GridLines = True
        Me.lvOptionTypesSelected.HideSelection = False
        Me.lvOptionTypesSelected.Location = New System.Drawing.Point(96, 144)
        Me.lvOptionTypesSelected.MultiSelect = False
        Me.lvOptionTypesSelected.Name = "lvOptionTypesSelected"
        Me.lvOptionTypesSelected.Size = New System.Drawing.Size(328, 304)
        Me.lvOptionTypesSelected.TabIndex = 1
        Me.lvOptionTypesSelected.View = System.Windows.Forms.View.Details
        Me.lvOptionTypesSelected.ZAllowDelete = False
        '
        'chOptionId
        '
        Me.chOptionId.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Sequence"
        Me.ColumnHeader2.Width = 81
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Type"
        Me.ColumnHeader3.Width = 229
        '
        'lvOptionTypesAvailable
        '
        Me.lvOptionTypesAvailable.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAvailableOptionId, Me.ColumnHeader1})
        Me.lvOptionTypesAvailable.FullRowSelect = True
        Me.lvOptionTypesAvailable.GridLines = True
        Me.lvOptionTypesAvailable.HideSelection = False
        Me.lvOptionTypesAvailable.Location = New System.Drawing.Point(472, 144)
        Me.lvOptionTypesAvailable.MultiSelect = False
        Me.lvOptionTypesAvailable.Name = "lvOptionTypesAvailable"
        Me.lvOptionTypesAvailable.Size = New System.Drawing.Size(248, 304)
        Me.lvOptionTypesAvailable.TabIndex = 2
        Me.lvOptionTypesAvailable.View = System.Windows.Forms.View.Details
        Me.lvOptionTypesAvailable.ZAllowDelete = False
        '
        'chAvailableOptionId
        '
        Me.chAvailableOptionId.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Type"
        Me.ColumnHeader1.Width = 220
        '
        'lblWorkflowName
        '
        Me.lblWorkflowName.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkflowName.Location = New System.Drawing.Point(88, 72)
        Me.lblWorkflowName.Name = "lblWorkflowName"
        Me.lblWorkflowName.Size = New System.Drawing.Size(104, 23)
        Me.lblWorkflowName.TabIndex = 3
        Me.lblWorkflowName.Text = "Option:"
        Me.lblWorkflowName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSelected
        '
        Me.lblSelected.BackColor = System.Drawing.Color.Transparent
        Me.lblSelected.Location = New System.Drawing.Point(96, 120)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(248, 23)
        Me.lblSelected.TabIndex = 5
        Me.lblSelected.Text = "Selected Types  (Limit 20 items)"
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(472, 120)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(144, 23)
        Me.SwLabel1.TabIndex = 6
        Me.SwLabel1.Text = "Available Types"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUp
        '
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUp.Location = New System.Drawing.Point(8, 208)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(64, 48)
        Me.btnUp.TabIndex = 4
        Me.btnUp.Text = "Up"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BtnDown
        '
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnDown.Image = CType(resources.GetObject("BtnDown.Image"), System.Drawing.Image)
        Me.BtnDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDown.Location = New System.Drawing.Point(8, 264)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(64, 48)
        Me.BtnDown.TabIndex = 5
        Me.BtnDown.Text = "Down"
        Me.BtnDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSelect
        '
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(432, 216)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(32, 48)
        Me.btnSelect.TabIndex = 7
        '
        'btnUnSelect
        '
        Me.btnUnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUnSelect.Image = CType(resources.GetObject("btnUnSelect.Image"), System.Drawing.Image)
        Me.btnUnSelect.Location = New System.Drawing.Point(432, 272)
        Me.btnUnSelect.Name = "btnUnSelect"
        Me.btnUnSelect.Size = New System.Drawing.Size(32, 48)
        Me.btnUnSelect.TabIndex = 8
        '
        'txtOptionId
        '
        Me.txtOptionId.Location = New System.Drawing.Point(648, 8)
        Me.txtOptionId.Name = "txtOptionId"
        Me.txtOptionId.Size = New System.Drawing.Size(64, 24)
        Me.txtOptionId.TabIndex = 9
        Me.txtOptionId.Text = ""
        Me.txtOptionId.Visible = False
        Me.txtOptionId.Z_Val_FieldReference = Nothing
        Me.txtOptionId.Z_Val_MaskEdit = ""
        Me.txtOptionId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtOptionId.Z_Val_Required = False
        Me.txtOptionId.Z_Val_ShowErrorIcon = False
        Me.txtOptionId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtOptionId.Z_Val_ValidText = Nothing
        Me.txtOptionId.ZColumnName = "wf_id"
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
        Me.txtImageArea.TabIndex = 28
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
        Me.SwLabel3.TabIndex = 27
        Me.SwLabel3.Text = "Area:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscipline
        '
        Me.txtDiscipline.Location = New System.Drawing.Point(200, 8)
        Me.txtDiscipline.MaxLength = 50
        Me.txtDiscipline.Name = "txtDiscipline"
        Me.txtDiscipline.ReadOnly = True
        Me.txtDiscipline.Size = New System.Drawing.Size(424, 24)
        Me.txtDiscipline.TabIndex = 26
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
        Me.SwLabel4.TabIndex = 25
        Me.SwLabel4.Text = "Discipline:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbOptions
        '
        Me.cmbOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOptions.Location = New System.Drawing.Point(200, 72)
        Me.cmbOptions.Name = "cmbOptions"
        Me.cmbOptions.Size = New System.Drawing.Size(288, 26)
        Me.cmbOptions.TabIndex = 29
        Me.cmbOptions.ZColumnName = Nothing
        Me.cmbOptions.ZComboBoxId = 0
        Me.cmbOptions.ZControlId = 0
        Me.cmbOptions.ZDataType = Nothing
        Me.cmbOptions.ZIsKey = False
        Me.cmbOptions.ZTableName = Nothing
        '
        'pbConfigTypes
        '
        Me.pbConfigTypes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbConfigTypes.Location = New System.Drawing.Point(8, 120)
        Me.pbConfigTypes.Name = "pbConfigTypes"
        Me.pbConfigTypes.TabIndex = 7
        Me.pbConfigTypes.Text = "Config Types"
        Me.pbConfigTypes.Visible = False
        '
        'ImageAreaOptionTypes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(730, 456)
        Me.Controls.Add(Me.cmbOptions)
        Me.Controls.Add(Me.txtImageArea)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtDiscipline)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.txtOptionId)
        Me.Controls.Add(Me.btnUnSelect)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.lblSelected)
        Me.Controls.Add(Me.lblWorkflowName)
        Me.Controls.Add(Me.lvOptionTypesAvailable)
        Me.Controls.Add(Me.lvOptionTypesSelected)
        Me.Name = "ImageAreaOptionTypes"
        Me.Text = "Options Types"
        Me.ZTableName = ""
        Me.Controls.SetChildIndex(Me.lvOptionTypesSelected, 0)
        Me.Controls.SetChildIndex(Me.lvOptionTypesAvailable, 0)
        Me.Controls.SetChildIndex(Me.lblWorkflowName, 0)
        Me.Controls.SetChildIndex(Me.lblSelected, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.btnSelect, 0)
        Me.Controls.SetChildIndex(Me.btnUnSelect, 0)
        Me.Controls.SetChildIndex(Me.txtOptionId, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.txtDiscipline, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.txtImageArea, 0)
        Me.Controls.SetChildIndex(Me.cmbOptions, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
