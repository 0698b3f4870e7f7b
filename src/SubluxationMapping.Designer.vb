Imports System.ComponentModel
Imports Melralin.Solutions.swWindowControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubluxationMapping
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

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
    Friend WithEvents lvSubluxationListingsSelected As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents lvSubluxationListingsAvailable As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents chSubluxationListingId As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvailableSubluxationListingId As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSelect As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents btnUnSelect As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents cmbAreas As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents txtSubluxationAreaId As Melralin.Solutions.swWindowControls.swTextBox
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SubluxationMapping))
        Me.lvSubluxationListingsSelected = New Melralin.Solutions.swWindowControls.swListView()
        Me.chSubluxationListingId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.lvSubluxationListingsAvailable = New Melralin.Solutions.swWindowControls.swListView()
        Me.chAvailableSubluxationListingId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.lblWorkflowName = New Melralin.Solutions.swWindowControls.swLabel()
        Me.lblSelected = New Melralin.Solutions.swWindowControls.swLabel()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel()
        Me.btnUp = New Melralin.Solutions.swWindowControls.swButtonGeneric()
        Me.BtnDown = New Melralin.Solutions.swWindowControls.swButtonGeneric()
        Me.btnSelect = New Melralin.Solutions.swWindowControls.swButtonGeneric()
        Me.btnUnSelect = New Melralin.Solutions.swWindowControls.swButtonGeneric()
        Me.txtSubluxationAreaId = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.cmbAreas = New Melralin.Solutions.swWindowControls.swComboBox()
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.BtnDown)
        Me.pnlStandard.Controls.Add(Me.btnUp)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 456)
        Me.pnlStandard.Controls.SetChildIndex(Me.btnUp, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.BtnDown, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'lvSubluxationListingsSelected
        '
        Me.lvSubluxationListingsSelected.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSubluxationListingId, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.lvSubluxationListingsSelected.FullRowSelect = True
        Me.lvSubluxationListingsSelected.GridLines = True
        Me.lvSubluxationListingsSelected.HideSelection = False
        Me.lvSubluxationListingsSelected.Location = New System.Drawing.Point(96, 80)
        Me.lvSubluxationListingsSelected.MultiSelect = False
        Me.lvSubluxationListingsSelected.Name = "lvSubluxationListingsSelected"
        Me.lvSubluxationListingsSelected.Size = New System.Drawing.Size(328, 368)
        Me.lvSubluxationListingsSelected.TabIndex = 1
        Me.lvSubluxationListingsSelected.View = System.Windows.Forms.View.Details
        Me.lvSubluxationListingsSelected.ZAllowDelete = False
        '
        'chSubluxationListingId
        '
        Me.chSubluxationListingId.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Sequence"
        Me.ColumnHeader2.Width = 81
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Type"
        Me.ColumnHeader3.Width = 217
        '
        'lvSubluxationListingsAvailable
        '
        Me.lvSubluxationListingsAvailable.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAvailableSubluxationListingId, Me.ColumnHeader1})
        Me.lvSubluxationListingsAvailable.FullRowSelect = True
        Me.lvSubluxationListingsAvailable.GridLines = True
        Me.lvSubluxationListingsAvailable.HideSelection = False
        Me.lvSubluxationListingsAvailable.Location = New System.Drawing.Point(472, 80)
        Me.lvSubluxationListingsAvailable.MultiSelect = False
        Me.lvSubluxationListingsAvailable.Name = "lvSubluxationListingsAvailable"
        Me.lvSubluxationListingsAvailable.Size = New System.Drawing.Size(248, 368)
        Me.lvSubluxationListingsAvailable.TabIndex = 2
        Me.lvSubluxationListingsAvailable.View = System.Windows.Forms.View.Details
        Me.lvSubluxationListingsAvailable.ZAllowDelete = False
        '
        'chAvailableSubluxationListingId
        '
        Me.chAvailableSubluxationListingId.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Type"
        Me.ColumnHeader1.Width = 220
        '
        'lblWorkflowName
        '
        Me.lblWorkflowName.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkflowName.Location = New System.Drawing.Point(88, 8)
        Me.lblWorkflowName.Name = "lblWorkflowName"
        Me.lblWorkflowName.Size = New System.Drawing.Size(104, 23)
        Me.lblWorkflowName.TabIndex = 3
        Me.lblWorkflowName.Text = "Area:"
        Me.lblWorkflowName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSelected
        '
        Me.lblSelected.BackColor = System.Drawing.Color.Transparent
        Me.lblSelected.Location = New System.Drawing.Point(96, 56)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(248, 23)
        Me.lblSelected.TabIndex = 5
        Me.lblSelected.Text = "Selected Listings"
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(472, 56)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(144, 23)
        Me.SwLabel1.TabIndex = 6
        Me.SwLabel1.Text = "Available Listings"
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
        Me.btnSelect.Location = New System.Drawing.Point(432, 152)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(32, 48)
        Me.btnSelect.TabIndex = 7
        '
        'btnUnSelect
        '
        Me.btnUnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUnSelect.Image = CType(resources.GetObject("btnUnSelect.Image"), System.Drawing.Image)
        Me.btnUnSelect.Location = New System.Drawing.Point(432, 208)
        Me.btnUnSelect.Name = "btnUnSelect"
        Me.btnUnSelect.Size = New System.Drawing.Size(32, 48)
        Me.btnUnSelect.TabIndex = 8
        '
        'txtSubluxationAreaId
        '
        Me.txtSubluxationAreaId.Location = New System.Drawing.Point(648, 8)
        Me.txtSubluxationAreaId.Name = "txtSubluxationAreaId"
        Me.txtSubluxationAreaId.Size = New System.Drawing.Size(64, 24)
        Me.txtSubluxationAreaId.TabIndex = 9
        Me.txtSubluxationAreaId.Text = ""
        Me.txtSubluxationAreaId.Visible = False
        Me.txtSubluxationAreaId.Z_Val_FieldReference = Nothing
        Me.txtSubluxationAreaId.Z_Val_MaskEdit = ""
        Me.txtSubluxationAreaId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtSubluxationAreaId.Z_Val_Required = False
        Me.txtSubluxationAreaId.Z_Val_ShowErrorIcon = False
        Me.txtSubluxationAreaId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtSubluxationAreaId.Z_Val_ValidText = Nothing
        Me.txtSubluxationAreaId.ZColumnName = "wf_id"
        Me.txtSubluxationAreaId.ZControlId = 0
        Me.txtSubluxationAreaId.ZDataType = "Number"
        Me.txtSubluxationAreaId.ZIsKey = True
        Me.txtSubluxationAreaId.ZNotesMiscKey = False
        Me.txtSubluxationAreaId.ZScreenPartId = 0
        Me.txtSubluxationAreaId.ZTableName = Nothing
        '
        'cmbAreas
        '
        Me.cmbAreas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreas.Location = New System.Drawing.Point(200, 8)
        Me.cmbAreas.Name = "cmbAreas"
        Me.cmbAreas.Size = New System.Drawing.Size(288, 26)
        Me.cmbAreas.TabIndex = 29
        Me.cmbAreas.ZColumnName = Nothing
        Me.cmbAreas.ZComboBoxId = 0
        Me.cmbAreas.ZControlId = 0
        Me.cmbAreas.ZDataType = Nothing
        Me.cmbAreas.ZIsKey = False
        Me.cmbAreas.ZTableName = Nothing
        '
        'SubluxationMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(730, 456)
        Me.Controls.Add(Me.cmbAreas)
        Me.Controls.Add(Me.txtSubluxationAreaId)
        Me.Controls.Add(Me.btnUnSelect)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.lblSelected)
        Me.Controls.Add(Me.lblWorkflowName)
        Me.Controls.Add(Me.lvSubluxationListingsAvailable)
        Me.Controls.Add(Me.lvSubluxationListingsSelected)
        Me.Name = "SubluxationMapping"
        Me.Text = "Options Types"
        Me.ZTableName = ""
        Me.Controls.SetChildIndex(Me.lvSubluxationListingsSelected, 0)
        Me.Controls.SetChildIndex(Me.lvSubluxationListingsAvailable, 0)
        Me.Controls.SetChildIndex(Me.lblWorkflowName, 0)
        Me.Controls.SetChildIndex(Me.lblSelected, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.btnSelect, 0)
        Me.Controls.SetChildIndex(Me.btnUnSelect, 0)
        Me.Controls.SetChildIndex(Me.txtSubluxationAreaId, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.cmbAreas, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
