Partial Public Class PlanEdit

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents SwLabel17 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lvAvailableTreatments As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents pbAdd As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents pbRemove As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SwPanel1 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwPanel2 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents SwLabel8 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel9 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwPanel3 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel10 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwPanel4 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents SwLabel11 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtCountOther As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbFreqOther As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents rbCount5 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbCount4 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbCount3 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbCount2 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbCount1 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbduration5 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbDuration4 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbDuration3 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbDuration2 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbDuration1 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbTime60 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbTime30 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbTime20 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbTime15 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbFreqWeek As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbFreqDay As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbFreqHour As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents txtTimeOther As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtDurationOther As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents fgSelectedTreatments As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents rbTime45 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwPanel5 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents rbDurationMonth As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbDurationWeek As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbDurationDay As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbFreqMonth As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents cmbDiagnosis As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTabControl1 As Melralin.Solutions.swWindowControls.swTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SwTextBox2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel7 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox3 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel12 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPurpose As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents pbInsertPurpose As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel9 As Melralin.Solutions.swWindowControls.swPanel
    Friend WithEvents rbRehab As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbAdjunctive As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbAdjustments As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents rbAll As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwLabel13 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel14 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPlanId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtSequenceNo As Melralin.Solutions.swWindowControls.swTextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtPurpose = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel17 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.lvAvailableTreatments = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbFreqOther = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pbAdd = New Melralin.Solutions.swWindowControls.swButton
        Me.pbRemove = New Melralin.Solutions.swWindowControls.swButton
        Me.SwPanel1 = New Melralin.Solutions.swWindowControls.swPanel
        Me.txtCountOther = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.rbCount5 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbCount4 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbCount3 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbCount2 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbCount1 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwPanel2 = New Melralin.Solutions.swWindowControls.swPanel
        Me.txtDurationOther = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.rbduration5 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbDuration4 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbDuration3 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbDuration2 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbDuration1 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwPanel3 = New Melralin.Solutions.swWindowControls.swPanel
        Me.txtTimeOther = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.rbTime60 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbTime30 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbTime20 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbTime15 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbTime45 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwPanel4 = New Melralin.Solutions.swWindowControls.swPanel
        Me.rbFreqMonth = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbFreqWeek = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbFreqDay = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbFreqHour = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.fgSelectedTreatments = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.SwPanel5 = New Melralin.Solutions.swWindowControls.swPanel
        Me.rbDurationMonth = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbDurationWeek = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbDurationDay = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.cmbDiagnosis = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTabControl1 = New Melralin.Solutions.swWindowControls.swTabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtSequenceNo = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtPlanId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel14 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel13 = New Melralin.Solutions.swWindowControls.swLabel
        Me.Panel9 = New Melralin.Solutions.swWindowControls.swPanel
        Me.rbAll = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbRehab = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbAdjunctive = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rbAdjustments = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.pbInsertPurpose = New Melralin.Solutions.swWindowControls.swButton
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SwTextBox3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel12 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwTextBox2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SwPanel1.SuspendLayout()
        Me.SwPanel2.SuspendLayout()
        Me.SwPanel3.SuspendLayout()
        Me.SwPanel4.SuspendLayout()
        CType(Me.fgSelectedTreatments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SwPanel5.SuspendLayout()
        Me.SwTabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 552)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'txtPurpose
        '
        Me.txtPurpose.BackColor = System.Drawing.Color.PapayaWhip
        Me.txtPurpose.Location = New System.Drawing.Point(160, 416)
        Me.txtPurpose.Multiline = True
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPurpose.Size = New System.Drawing.Size(376, 56)
        Me.txtPurpose.TabIndex = 166
        Me.txtPurpose.Text = ""
        Me.txtPurpose.Z_Val_FieldReference = Nothing
        Me.txtPurpose.Z_Val_MaskEdit = ""
        Me.txtPurpose.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtPurpose.Z_Val_Required = False
        Me.txtPurpose.Z_Val_ShowErrorIcon = False
        Me.txtPurpose.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtPurpose.Z_Val_ValidText = Nothing
        Me.txtPurpose.ZColumnName = ""
        Me.txtPurpose.ZControlId = 0
        Me.txtPurpose.ZDataType = Nothing
        Me.txtPurpose.ZIsKey = False
        Me.txtPurpose.ZNotesMiscKey = False
        Me.txtPurpose.ZScreenPartId = 27
        Me.txtPurpose.ZTableName = Nothing
        '
        'SwLabel17
        '
        Me.SwLabel17.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel17.Location = New System.Drawing.Point(8, 424)
        Me.SwLabel17.Name = "SwLabel17"
        Me.SwLabel17.Size = New System.Drawing.Size(160, 23)
        Me.SwLabel17.TabIndex = 165
        Me.SwLabel17.Text = "Purpose of treatment:"
        Me.SwLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(8, 40)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel1.TabIndex = 168
        Me.SwLabel1.Text = "Category:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvAvailableTreatments
        '
        Me.lvAvailableTreatments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader11, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7})
        Me.lvAvailableTreatments.FullRowSelect = True
        Me.lvAvailableTreatments.GridLines = True
        Me.lvAvailableTreatments.HideSelection = False
        Me.lvAvailableTreatments.Location = New System.Drawing.Point(16, 64)
        Me.lvAvailableTreatments.MultiSelect = False
        Me.lvAvailableTreatments.Name = "lvAvailableTreatments"
        Me.lvAvailableTreatments.Size = New System.Drawing.Size(520, 104)
        Me.lvAvailableTreatments.TabIndex = 169
        Me.lvAvailableTreatments.View = System.Windows.Forms.View.Details
        Me.lvAvailableTreatments.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "treatment_id"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "count"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "time"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "duration"
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Treatment"
        Me.ColumnHeader2.Width = 239
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Category"
        Me.ColumnHeader3.Width = 245
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 0
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel3.TabIndex = 174
        Me.SwLabel3.Text = "Count:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbFreqOther
        '
        Me.cmbFreqOther.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreqOther.Location = New System.Drawing.Point(360, 0)
        Me.cmbFreqOther.Name = "cmbFreqOther"
        Me.cmbFreqOther.Size = New System.Drawing.Size(160, 26)
        Me.cmbFreqOther.TabIndex = 177
        Me.cmbFreqOther.ZColumnName = Nothing
        Me.cmbFreqOther.ZComboBoxId = -16
        Me.cmbFreqOther.ZControlId = 0
        Me.cmbFreqOther.ZDataType = Nothing
        Me.cmbFreqOther.ZIsKey = False
        Me.cmbFreqOther.ZTableName = Nothing
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(544, 40)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(176, 23)
        Me.SwLabel5.TabIndex = 178
        Me.SwLabel5.Text = "Selected Treatments:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbAdd
        '
        Me.pbAdd.Location = New System.Drawing.Point(8, 480)
        Me.pbAdd.Name = "pbAdd"
        Me.pbAdd.Size = New System.Drawing.Size(240, 23)
        Me.pbAdd.TabIndex = 179
        Me.pbAdd.Text = "Add Treatment"
        '
        'pbRemove
        '
        Me.pbRemove.Location = New System.Drawing.Point(288, 480)
        Me.pbRemove.Name = "pbRemove"
        Me.pbRemove.Size = New System.Drawing.Size(240, 23)
        Me.pbRemove.TabIndex = 180
        Me.pbRemove.Text = "Remove Treatment"
        '
        'SwPanel1
        '
        Me.SwPanel1.BackColor = System.Drawing.Color.Transparent
        Me.SwPanel1.Controls.Add(Me.txtCountOther)
        Me.SwPanel1.Controls.Add(Me.SwLabel2)
        Me.SwPanel1.Controls.Add(Me.rbCount5)
        Me.SwPanel1.Controls.Add(Me.rbCount4)
        Me.SwPanel1.Controls.Add(Me.rbCount3)
        Me.SwPanel1.Controls.Add(Me.rbCount2)
        Me.SwPanel1.Controls.Add(Me.rbCount1)
        Me.SwPanel1.Controls.Add(Me.SwLabel3)
        Me.SwPanel1.Location = New System.Drawing.Point(0, 176)
        Me.SwPanel1.Name = "SwPanel1"
        Me.SwPanel1.Size = New System.Drawing.Size(528, 32)
        Me.SwPanel1.TabIndex = 185
        Me.SwPanel1.ZPanelType = 1
        '
        'txtCountOther
        '
        Me.txtCountOther.Location = New System.Drawing.Point(432, 0)
        Me.txtCountOther.Name = "txtCountOther"
        Me.txtCountOther.Size = New System.Drawing.Size(60, 24)
        Me.txtCountOther.TabIndex = 182
        Me.txtCountOther.Text = ""
        Me.txtCountOther.Z_Val_FieldReference = Nothing
        Me.txtCountOther.Z_Val_MaskEdit = ""
        Me.txtCountOther.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtCountOther.Z_Val_Required = False
        Me.txtCountOther.Z_Val_ShowErrorIcon = False
        Me.txtCountOther.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtCountOther.Z_Val_ValidText = Nothing
        Me.txtCountOther.ZColumnName = Nothing
        Me.txtCountOther.ZControlId = 0
        Me.txtCountOther.ZDataType = Nothing
        Me.txtCountOther.ZIsKey = False
        Me.txtCountOther.ZNotesMiscKey = False
        Me.txtCountOther.ZScreenPartId = 0
        Me.txtCountOther.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(496, 8)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(20, 23)
        Me.SwLabel2.TabIndex = 181
        Me.SwLabel2.Text = "x"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbCount5
        '
        Me.rbCount5.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCount5.BackColor = System.Drawing.Color.Transparent
        Me.rbCount5.Location = New System.Drawing.Point(360, 0)
        Me.rbCount5.Name = "rbCount5"
        Me.rbCount5.Size = New System.Drawing.Size(56, 32)
        Me.rbCount5.TabIndex = 179
        Me.rbCount5.Text = "5x"
        Me.rbCount5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCount5.ZCheckedColor = 0
        Me.rbCount5.ZColumnName = Nothing
        Me.rbCount5.ZControlId = 0
        Me.rbCount5.ZDatabaseValue = Nothing
        Me.rbCount5.ZFamily = 0
        Me.rbCount5.ZIsKey = False
        Me.rbCount5.ZSaveValue = Nothing
        Me.rbCount5.ZTableName = Nothing
        '
        'rbCount4
        '
        Me.rbCount4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCount4.BackColor = System.Drawing.Color.Transparent
        Me.rbCount4.Location = New System.Drawing.Point(296, 0)
        Me.rbCount4.Name = "rbCount4"
        Me.rbCount4.Size = New System.Drawing.Size(56, 32)
        Me.rbCount4.TabIndex = 178
        Me.rbCount4.Text = "4x"
        Me.rbCount4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCount4.ZCheckedColor = 0
        Me.rbCount4.ZColumnName = Nothing
        Me.rbCount4.ZControlId = 0
        Me.rbCount4.ZDatabaseValue = Nothing
        Me.rbCount4.ZFamily = 0
        Me.rbCount4.ZIsKey = False
        Me.rbCount4.ZSaveValue = Nothing
        Me.rbCount4.ZTableName = Nothing
        '
        'rbCount3
        '
        Me.rbCount3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCount3.BackColor = System.Drawing.Color.Transparent
        Me.rbCount3.Location = New System.Drawing.Point(232, 0)
        Me.rbCount3.Name = "rbCount3"
        Me.rbCount3.Size = New System.Drawing.Size(56, 32)
        Me.rbCount3.TabIndex = 177
        Me.rbCount3.Text = "3x"
        Me.rbCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCount3.ZCheckedColor = 0
        Me.rbCount3.ZColumnName = Nothing
        Me.rbCount3.ZControlId = 0
        Me.rbCount3.ZDatabaseValue = Nothing
        Me.rbCount3.ZFamily = 0
        Me.rbCount3.ZIsKey = False
        Me.rbCount3.ZSaveValue = Nothing
        Me.rbCount3.ZTableName = Nothing
        '
        'rbCount2
        '
        Me.rbCount2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCount2.BackColor = System.Drawing.Color.Transparent
        Me.rbCount2.Location = New System.Drawing.Point(168, 0)
        Me.rbCount2.Name = "rbCount2"
        Me.rbCount2.Size = New System.Drawing.Size(56, 32)
        Me.rbCount2.TabIndex = 176
        Me.rbCount2.Text = "2x"
        Me.rbCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCount2.ZCheckedColor = 0
        Me.rbCount2.ZColumnName = Nothing
        Me.rbCount2.ZControlId = 0
        Me.rbCount2.ZDatabaseValue = Nothing
        Me.rbCount2.ZFamily = 0
        Me.rbCount2.ZIsKey = False
        Me.rbCount2.ZSaveValue = Nothing
        Me.rbCount2.ZTableName = Nothing
        '
        'rbCount1
        '
        Me.rbCount1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCount1.BackColor = System.Drawing.Color.Transparent
        Me.rbCount1.Location = New System.Drawing.Point(104, 0)
        Me.rbCount1.Name = "rbCount1"
        Me.rbCount1.Size = New System.Drawing.Size(56, 32)
        Me.rbCount1.TabIndex = 175
        Me.rbCount1.Text = "1x"
        Me.rbCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCount1.ZCheckedColor = 0
        Me.rbCount1.ZColumnName = Nothing
        Me.rbCount1.ZControlId = 0
        Me.rbCount1.ZDatabaseValue = Nothing
        Me.rbCount1.ZFamily = 0
        Me.rbCount1.ZIsKey = False
        Me.rbCount1.ZSaveValue = Nothing
        Me.rbCount1.ZTableName = Nothing
        '
        'SwPanel2
        '
        Me.SwPanel2.BackColor = System.Drawing.Color.Transparent
        Me.SwPanel2.Controls.Add(Me.txtDurationOther)
        Me.SwPanel2.Controls.Add(Me.SwLabel8)
        Me.SwPanel2.Controls.Add(Me.rbduration5)
        Me.SwPanel2.Controls.Add(Me.rbDuration4)
        Me.SwPanel2.Controls.Add(Me.rbDuration3)
        Me.SwPanel2.Controls.Add(Me.rbDuration2)
        Me.SwPanel2.Controls.Add(Me.rbDuration1)
        Me.SwPanel2.Controls.Add(Me.SwLabel9)
        Me.SwPanel2.Location = New System.Drawing.Point(0, 312)
        Me.SwPanel2.Name = "SwPanel2"
        Me.SwPanel2.Size = New System.Drawing.Size(528, 32)
        Me.SwPanel2.TabIndex = 186
        Me.SwPanel2.ZPanelType = 1
        '
        'txtDurationOther
        '
        Me.txtDurationOther.Location = New System.Drawing.Point(432, 0)
        Me.txtDurationOther.Name = "txtDurationOther"
        Me.txtDurationOther.Size = New System.Drawing.Size(60, 24)
        Me.txtDurationOther.TabIndex = 183
        Me.txtDurationOther.Text = ""
        Me.txtDurationOther.Z_Val_FieldReference = Nothing
        Me.txtDurationOther.Z_Val_MaskEdit = ""
        Me.txtDurationOther.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtDurationOther.Z_Val_Required = False
        Me.txtDurationOther.Z_Val_ShowErrorIcon = False
        Me.txtDurationOther.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtDurationOther.Z_Val_ValidText = Nothing
        Me.txtDurationOther.ZColumnName = Nothing
        Me.txtDurationOther.ZControlId = 0
        Me.txtDurationOther.ZDataType = Nothing
        Me.txtDurationOther.ZIsKey = False
        Me.txtDurationOther.ZNotesMiscKey = False
        Me.txtDurationOther.ZScreenPartId = 0
        Me.txtDurationOther.ZTableName = Nothing
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(496, 8)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(20, 23)
        Me.SwLabel8.TabIndex = 181
        Me.SwLabel8.Text = "x"
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbduration5
        '
        Me.rbduration5.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbduration5.BackColor = System.Drawing.Color.Transparent
        Me.rbduration5.Location = New System.Drawing.Point(360, 0)
        Me.rbduration5.Name = "rbduration5"
        Me.rbduration5.Size = New System.Drawing.Size(56, 32)
        Me.rbduration5.TabIndex = 179
        Me.rbduration5.Text = "5"
        Me.rbduration5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbduration5.ZCheckedColor = 0
        Me.rbduration5.ZColumnName = Nothing
        Me.rbduration5.ZControlId = 0
        Me.rbduration5.ZDatabaseValue = Nothing
        Me.rbduration5.ZFamily = 0
        Me.rbduration5.ZIsKey = False
        Me.rbduration5.ZSaveValue = Nothing
        Me.rbduration5.ZTableName = Nothing
        '
        'rbDuration4
        '
        Me.rbDuration4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDuration4.BackColor = System.Drawing.Color.Transparent
        Me.rbDuration4.Location = New System.Drawing.Point(296, 0)
        Me.rbDuration4.Name = "rbDuration4"
        Me.rbDuration4.Size = New System.Drawing.Size(56, 32)
        Me.rbDuration4.TabIndex = 178
        Me.rbDuration4.Text = "4"
        Me.rbDuration4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDuration4.ZCheckedColor = 0
        Me.rbDuration4.ZColumnName = Nothing
        Me.rbDuration4.ZControlId = 0
        Me.rbDuration4.ZDatabaseValue = Nothing
        Me.rbDuration4.ZFamily = 0
        Me.rbDuration4.ZIsKey = False
        Me.rbDuration4.ZSaveValue = Nothing
        Me.rbDuration4.ZTableName = Nothing
        '
        'rbDuration3
        '
        Me.rbDuration3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDuration3.BackColor = System.Drawing.Color.Transparent
        Me.rbDuration3.Location = New System.Drawing.Point(232, 0)
        Me.rbDuration3.Name = "rbDuration3"
        Me.rbDuration3.Size = New System.Drawing.Size(56, 32)
        Me.rbDuration3.TabIndex = 177
        Me.rbDuration3.Text = "3"
        Me.rbDuration3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDuration3.ZCheckedColor = 0
        Me.rbDuration3.ZColumnName = Nothing
        Me.rbDuration3.ZControlId = 0
        Me.rbDuration3.ZDatabaseValue = Nothing
        Me.rbDuration3.ZFamily = 0
        Me.rbDuration3.ZIsKey = False
        Me.rbDuration3.ZSaveValue = Nothing
        Me.rbDuration3.ZTableName = Nothing
        '
        'rbDuration2
        '
        Me.rbDuration2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDuration2.BackColor = System.Drawing.Color.Transparent
        Me.rbDuration2.Location = New System.Drawing.Point(168, 0)
        Me.rbDuration2.Name = "rbDuration2"
        Me.rbDuration2.Size = New System.Drawing.Size(56, 32)
        Me.rbDuration2.TabIndex = 176
        Me.rbDuration2.Text = "2"
        Me.rbDuration2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDuration2.ZCheckedColor = 0
        Me.rbDuration2.ZColumnName = Nothing
        Me.rbDuration2.ZControlId = 0
        Me.rbDuration2.ZDatabaseValue = Nothing
        Me.rbDuration2.ZFamily = 0
        Me.rbDuration2.ZIsKey = False
        Me.rbDuration2.ZSaveValue = Nothing
        Me.rbDuration2.ZTableName = Nothing
        '
        'rbDuration1
        '
        Me.rbDuration1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDuration1.BackColor = System.Drawing.Color.Transparent
        Me.rbDuration1.Location = New System.Drawing.Point(104, 0)
        Me.rbDuration1.Name = "rbDuration1"
        Me.rbDuration1.Size = New System.Drawing.Size(56, 32)
        Me.rbDuration1.TabIndex = 175
        Me.rbDuration1.Text = "1"
        Me.rbDuration1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDuration1.ZCheckedColor = 0
        Me.rbDuration1.ZColumnName = Nothing
        Me.rbDuration1.ZControlId = 0
        Me.rbDuration1.ZDatabaseValue = Nothing
        Me.rbDuration1.ZFamily = 0
        Me.rbDuration1.ZIsKey = False
        Me.rbDuration1.ZSaveValue = Nothing
        Me.rbDuration1.ZTableName = Nothing
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel9.TabIndex = 174
        Me.SwLabel9.Text = "Duration:"
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwPanel3
        '
        Me.SwPanel3.BackColor = System.Drawing.Color.Transparent
        Me.SwPanel3.Controls.Add(Me.txtTimeOther)
        Me.SwPanel3.Controls.Add(Me.SwLabel6)
        Me.SwPanel3.Controls.Add(Me.rbTime60)
        Me.SwPanel3.Controls.Add(Me.rbTime30)
        Me.SwPanel3.Controls.Add(Me.rbTime20)
        Me.SwPanel3.Controls.Add(Me.rbTime15)
        Me.SwPanel3.Controls.Add(Me.rbTime45)
        Me.SwPanel3.Controls.Add(Me.SwLabel10)
        Me.SwPanel3.Location = New System.Drawing.Point(0, 264)
        Me.SwPanel3.Name = "SwPanel3"
        Me.SwPanel3.Size = New System.Drawing.Size(528, 32)
        Me.SwPanel3.TabIndex = 187
        Me.SwPanel3.ZPanelType = 1
        '
        'txtTimeOther
        '
        Me.txtTimeOther.Location = New System.Drawing.Point(432, 0)
        Me.txtTimeOther.Name = "txtTimeOther"
        Me.txtTimeOther.Size = New System.Drawing.Size(60, 24)
        Me.txtTimeOther.TabIndex = 183
        Me.txtTimeOther.Text = ""
        Me.txtTimeOther.Z_Val_FieldReference = Nothing
        Me.txtTimeOther.Z_Val_MaskEdit = ""
        Me.txtTimeOther.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtTimeOther.Z_Val_Required = False
        Me.txtTimeOther.Z_Val_ShowErrorIcon = False
        Me.txtTimeOther.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtTimeOther.Z_Val_ValidText = Nothing
        Me.txtTimeOther.ZColumnName = Nothing
        Me.txtTimeOther.ZControlId = 0
        Me.txtTimeOther.ZDataType = Nothing
        Me.txtTimeOther.ZIsKey = False
        Me.txtTimeOther.ZNotesMiscKey = False
        Me.txtTimeOther.ZScreenPartId = 0
        Me.txtTimeOther.ZTableName = Nothing
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(496, 8)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(32, 23)
        Me.SwLabel6.TabIndex = 181
        Me.SwLabel6.Text = "min"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbTime60
        '
        Me.rbTime60.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTime60.BackColor = System.Drawing.Color.Transparent
        Me.rbTime60.Location = New System.Drawing.Point(360, 0)
        Me.rbTime60.Name = "rbTime60"
        Me.rbTime60.Size = New System.Drawing.Size(56, 32)
        Me.rbTime60.TabIndex = 179
        Me.rbTime60.Text = "60min"
        Me.rbTime60.ZCheckedColor = 0
        Me.rbTime60.ZColumnName = Nothing
        Me.rbTime60.ZControlId = 0
        Me.rbTime60.ZDatabaseValue = Nothing
        Me.rbTime60.ZFamily = 0
        Me.rbTime60.ZIsKey = False
        Me.rbTime60.ZSaveValue = Nothing
        Me.rbTime60.ZTableName = Nothing
        '
        'rbTime30
        '
        Me.rbTime30.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTime30.BackColor = System.Drawing.Color.Transparent
        Me.rbTime30.Location = New System.Drawing.Point(232, 0)
        Me.rbTime30.Name = "rbTime30"
        Me.rbTime30.Size = New System.Drawing.Size(56, 32)
        Me.rbTime30.TabIndex = 178
        Me.rbTime30.Text = "30min"
        Me.rbTime30.ZCheckedColor = 0
        Me.rbTime30.ZColumnName = Nothing
        Me.rbTime30.ZControlId = 0
        Me.rbTime30.ZDatabaseValue = Nothing
        Me.rbTime30.ZFamily = 0
        Me.rbTime30.ZIsKey = False
        Me.rbTime30.ZSaveValue = Nothing
        Me.rbTime30.ZTableName = Nothing
        '
        'rbTime20
        '
        Me.rbTime20.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTime20.BackColor = System.Drawing.Color.Transparent
        Me.rbTime20.Location = New System.Drawing.Point(168, 0)
        Me.rbTime20.Name = "rbTime20"
        Me.rbTime20.Size = New System.Drawing.Size(56, 32)
        Me.rbTime20.TabIndex = 177
        Me.rbTime20.Text = "20min"
        Me.rbTime20.ZCheckedColor = 0
        Me.rbTime20.ZColumnName = Nothing
        Me.rbTime20.ZControlId = 0
        Me.rbTime20.ZDatabaseValue = Nothing
        Me.rbTime20.ZFamily = 0
        Me.rbTime20.ZIsKey = False
        Me.rbTime20.ZSaveValue = Nothing
        Me.rbTime20.ZTableName = Nothing
        '
        'rbTime15
        '
        Me.rbTime15.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTime15.BackColor = System.Drawing.Color.Transparent
        Me.rbTime15.Location = New System.Drawing.Point(104, 0)
        Me.rbTime15.Name = "rbTime15"
        Me.rbTime15.Size = New System.Drawing.Size(56, 32)
        Me.rbTime15.TabIndex = 176
        Me.rbTime15.Text = "15min"
        Me.rbTime15.ZCheckedColor = 0
        Me.rbTime15.ZColumnName = Nothing
        Me.rbTime15.ZControlId = 0
        Me.rbTime15.ZDatabaseValue = Nothing
        Me.rbTime15.ZFamily = 0
        Me.rbTime15.ZIsKey = False
        Me.rbTime15.ZSaveValue = Nothing
        Me.rbTime15.ZTableName = Nothing
        '
        'rbTime45
        '
        Me.rbTime45.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTime45.BackColor = System.Drawing.Color.Transparent
        Me.rbTime45.Location = New System.Drawing.Point(296, 0)
        Me.rbTime45.Name = "rbTime45"
        Me.rbTime45.Size = New System.Drawing.Size(56, 32)
        Me.rbTime45.TabIndex = 175
        Me.rbTime45.Text = "45min"
        Me.rbTime45.ZCheckedColor = 0
        Me.rbTime45.ZColumnName = Nothing
        Me.rbTime45.ZControlId = 0
        Me.rbTime45.ZDatabaseValue = Nothing
        Me.rbTime45.ZFamily = 0
        Me.rbTime45.ZIsKey = False
        Me.rbTime45.ZSaveValue = Nothing
        Me.rbTime45.ZTableName = Nothing
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel10.TabIndex = 174
        Me.SwLabel10.Text = "Time:"
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwPanel4
        '
        Me.SwPanel4.BackColor = System.Drawing.Color.Transparent
        Me.SwPanel4.Controls.Add(Me.rbFreqMonth)
        Me.SwPanel4.Controls.Add(Me.rbFreqWeek)
        Me.SwPanel4.Controls.Add(Me.rbFreqDay)
        Me.SwPanel4.Controls.Add(Me.rbFreqHour)
        Me.SwPanel4.Controls.Add(Me.SwLabel11)
        Me.SwPanel4.Controls.Add(Me.cmbFreqOther)
        Me.SwPanel4.Location = New System.Drawing.Point(0, 216)
        Me.SwPanel4.Name = "SwPanel4"
        Me.SwPanel4.Size = New System.Drawing.Size(528, 32)
        Me.SwPanel4.TabIndex = 188
        Me.SwPanel4.ZPanelType = 1
        '
        'rbFreqMonth
        '
        Me.rbFreqMonth.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbFreqMonth.BackColor = System.Drawing.Color.Transparent
        Me.rbFreqMonth.Location = New System.Drawing.Point(296, 0)
        Me.rbFreqMonth.Name = "rbFreqMonth"
        Me.rbFreqMonth.Size = New System.Drawing.Size(56, 32)
        Me.rbFreqMonth.TabIndex = 178
        Me.rbFreqMonth.Text = "Month"
        Me.rbFreqMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbFreqMonth.ZCheckedColor = 0
        Me.rbFreqMonth.ZColumnName = Nothing
        Me.rbFreqMonth.ZControlId = 0
        Me.rbFreqMonth.ZDatabaseValue = Nothing
        Me.rbFreqMonth.ZFamily = 0
        Me.rbFreqMonth.ZIsKey = False
        Me.rbFreqMonth.ZSaveValue = Nothing
        Me.rbFreqMonth.ZTableName = Nothing
        '
        'rbFreqWeek
        '
        Me.rbFreqWeek.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbFreqWeek.BackColor = System.Drawing.Color.Transparent
        Me.rbFreqWeek.Location = New System.Drawing.Point(232, 0)
        Me.rbFreqWeek.Name = "rbFreqWeek"
        Me.rbFreqWeek.Size = New System.Drawing.Size(56, 32)
        Me.rbFreqWeek.TabIndex = 177
        Me.rbFreqWeek.Text = "Week"
        Me.rbFreqWeek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbFreqWeek.ZCheckedColor = 0
        Me.rbFreqWeek.ZColumnName = Nothing
        Me.rbFreqWeek.ZControlId = 0
        Me.rbFreqWeek.ZDatabaseValue = Nothing
        Me.rbFreqWeek.ZFamily = 0
        Me.rbFreqWeek.ZIsKey = False
        Me.rbFreqWeek.ZSaveValue = Nothing
        Me.rbFreqWeek.ZTableName = Nothing
        '
        'rbFreqDay
        '
        Me.rbFreqDay.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbFreqDay.BackColor = System.Drawing.Color.Transparent
        Me.rbFreqDay.Location = New System.Drawing.Point(168, 0)
        Me.rbFreqDay.Name = "rbFreqDay"
        Me.rbFreqDay.Size = New System.Drawing.Size(56, 32)
        Me.rbFreqDay.TabIndex = 176
        Me.rbFreqDay.Text = "Day"
        Me.rbFreqDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbFreqDay.ZCheckedColor = 0
        Me.rbFreqDay.ZColumnName = Nothing
        Me.rbFreqDay.ZControlId = 0
        Me.rbFreqDay.ZDatabaseValue = Nothing
        Me.rbFreqDay.ZFamily = 0
        Me.rbFreqDay.ZIsKey = False
        Me.rbFreqDay.ZSaveValue = Nothing
        Me.rbFreqDay.ZTableName = Nothing
        '
        'rbFreqHour
        '
        Me.rbFreqHour.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbFreqHour.BackColor = System.Drawing.Color.Transparent
        Me.rbFreqHour.Location = New System.Drawing.Point(104, 0)
        Me.rbFreqHour.Name = "rbFreqHour"
        Me.rbFreqHour.Size = New System.Drawing.Size(56, 32)
        Me.rbFreqHour.TabIndex = 175
        Me.rbFreqHour.Text = "Hour"
        Me.rbFreqHour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbFreqHour.ZCheckedColor = 0
        Me.rbFreqHour.ZColumnName = Nothing
        Me.rbFreqHour.ZControlId = 0
        Me.rbFreqHour.ZDatabaseValue = Nothing
        Me.rbFreqHour.ZFamily = 0
        Me.rbFreqHour.ZIsKey = False
        Me.rbFreqHour.ZSaveValue = Nothing
        Me.rbFreqHour.ZTableName = Nothing
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel11.TabIndex = 174
        Me.SwLabel11.Text = "Frequency:"
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fgSelectedTreatments
        '
        Me.fgSelectedTreatments.BackColor = System.Drawing.SystemColors.Window
        Me.fgSelectedTreatments.ColumnInfo = "9,0,0,0,0,115,Columns:0{Width:270;AllowEditing:False;}" & vbTab & "1{Visible:False;}" & vbTab & "2{Visib" & _
        "le:False;}" & vbTab & "3{Visible:False;}" & vbTab & "4{Visible:False;}" & vbTab & "5{Visible:False;}" & vbTab & "6{Visible:False;}" & vbTab & "7{V" & _
        "isible:False;}" & vbTab & "8{Visible:False;}" & vbTab
        Me.fgSelectedTreatments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgSelectedTreatments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fgSelectedTreatments.HighLight = C1.Win.C1FlexGrid.HighLightEnum.WithFocus
        Me.fgSelectedTreatments.Location = New System.Drawing.Point(544, 64)
        Me.fgSelectedTreatments.Name = "fgSelectedTreatments"
        Me.fgSelectedTreatments.Rows.Count = 0
        Me.fgSelectedTreatments.Rows.Fixed = 0
        Me.fgSelectedTreatments.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fgSelectedTreatments.Size = New System.Drawing.Size(224, 440)
        Me.fgSelectedTreatments.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{Font:Microsoft Sans Serif, 12pt;}" & vbTab & "Fixed{BackColor:Control;ForeColor:Con" & _
        "trolText;Border:Flat,1,ControlDark,Both;}" & vbTab & "Highlight{BackColor:Highlight;ForeColor:High" & _
        "lightText;}" & vbTab & "Search{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab & "Frozen{BackColor:Beig" & _
        "e;}" & vbTab & "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & vbTab & "GrandTota" & _
        "l{BackColor:Black;ForeColor:White;}" & vbTab & "Subtotal0{BackColor:ControlDarkDark;ForeColor:W" & _
        "hite;}" & vbTab & "Subtotal1{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & "Subtotal2{BackColor:Con" & _
        "trolDarkDark;ForeColor:White;}" & vbTab & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Whi" & _
        "te;}" & vbTab & "Subtotal4{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & "Subtotal5{BackColor:Con" & _
        "trolDarkDark;ForeColor:White;}" & vbTab)
        Me.fgSelectedTreatments.TabIndex = 189
        '
        'SwPanel5
        '
        Me.SwPanel5.BackColor = System.Drawing.Color.Transparent
        Me.SwPanel5.Controls.Add(Me.rbDurationMonth)
        Me.SwPanel5.Controls.Add(Me.rbDurationWeek)
        Me.SwPanel5.Controls.Add(Me.rbDurationDay)
        Me.SwPanel5.Location = New System.Drawing.Point(0, 344)
        Me.SwPanel5.Name = "SwPanel5"
        Me.SwPanel5.Size = New System.Drawing.Size(528, 32)
        Me.SwPanel5.TabIndex = 190
        Me.SwPanel5.ZPanelType = 1
        '
        'rbDurationMonth
        '
        Me.rbDurationMonth.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDurationMonth.BackColor = System.Drawing.Color.Transparent
        Me.rbDurationMonth.Location = New System.Drawing.Point(296, 0)
        Me.rbDurationMonth.Name = "rbDurationMonth"
        Me.rbDurationMonth.Size = New System.Drawing.Size(56, 32)
        Me.rbDurationMonth.TabIndex = 177
        Me.rbDurationMonth.Text = "Month"
        Me.rbDurationMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDurationMonth.ZCheckedColor = 0
        Me.rbDurationMonth.ZColumnName = Nothing
        Me.rbDurationMonth.ZControlId = 0
        Me.rbDurationMonth.ZDatabaseValue = Nothing
        Me.rbDurationMonth.ZFamily = 0
        Me.rbDurationMonth.ZIsKey = False
        Me.rbDurationMonth.ZSaveValue = Nothing
        Me.rbDurationMonth.ZTableName = Nothing
        '
        'rbDurationWeek
        '
        Me.rbDurationWeek.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDurationWeek.BackColor = System.Drawing.Color.Transparent
        Me.rbDurationWeek.Location = New System.Drawing.Point(232, 0)
        Me.rbDurationWeek.Name = "rbDurationWeek"
        Me.rbDurationWeek.Size = New System.Drawing.Size(56, 32)
        Me.rbDurationWeek.TabIndex = 176
        Me.rbDurationWeek.Text = "Week"
        Me.rbDurationWeek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDurationWeek.ZCheckedColor = 0
        Me.rbDurationWeek.ZColumnName = Nothing
        Me.rbDurationWeek.ZControlId = 0
        Me.rbDurationWeek.ZDatabaseValue = Nothing
        Me.rbDurationWeek.ZFamily = 0
        Me.rbDurationWeek.ZIsKey = False
        Me.rbDurationWeek.ZSaveValue = Nothing
        Me.rbDurationWeek.ZTableName = Nothing
        '
        'rbDurationDay
        '
        Me.rbDurationDay.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDurationDay.BackColor = System.Drawing.Color.Transparent
        Me.rbDurationDay.Location = New System.Drawing.Point(168, 0)
        Me.rbDurationDay.Name = "rbDurationDay"
        Me.rbDurationDay.Size = New System.Drawing.Size(56, 32)
        Me.rbDurationDay.TabIndex = 175
        Me.rbDurationDay.Text = "Day"
        Me.rbDurationDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDurationDay.ZCheckedColor = 0
        Me.rbDurationDay.ZColumnName = Nothing
        Me.rbDurationDay.ZControlId = 0
        Me.rbDurationDay.ZDatabaseValue = Nothing
        Me.rbDurationDay.ZFamily = 0
        Me.rbDurationDay.ZIsKey = False
        Me.rbDurationDay.ZSaveValue = Nothing
        Me.rbDurationDay.ZTableName = Nothing
        '
        'cmbDiagnosis
        '
        Me.cmbDiagnosis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDiagnosis.Location = New System.Drawing.Point(160, 384)
        Me.cmbDiagnosis.Name = "cmbDiagnosis"
        Me.cmbDiagnosis.Size = New System.Drawing.Size(376, 26)
        Me.cmbDiagnosis.TabIndex = 191
        Me.cmbDiagnosis.ZColumnName = Nothing
        Me.cmbDiagnosis.ZComboBoxId = -16
        Me.cmbDiagnosis.ZControlId = 0
        Me.cmbDiagnosis.ZDataType = Nothing
        Me.cmbDiagnosis.ZIsKey = False
        Me.cmbDiagnosis.ZTableName = Nothing
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(8, 384)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(168, 23)
        Me.SwLabel4.TabIndex = 192
        Me.SwLabel4.Text = "Diagnosis for therapy:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTabControl1
        '
        Me.SwTabControl1.Controls.Add(Me.TabPage2)
        Me.SwTabControl1.Controls.Add(Me.TabPage1)
        Me.SwTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SwTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.SwTabControl1.Location = New System.Drawing.Point(80, 0)
        Me.SwTabControl1.Name = "SwTabControl1"
        Me.SwTabControl1.SelectedIndex = 0
        Me.SwTabControl1.Size = New System.Drawing.Size(786, 552)
        Me.SwTabControl1.TabIndex = 193
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtSequenceNo)
        Me.TabPage2.Controls.Add(Me.txtPlanId)
        Me.TabPage2.Controls.Add(Me.cmbStatus)
        Me.TabPage2.Controls.Add(Me.SwLabel14)
        Me.TabPage2.Controls.Add(Me.txtDescription)
        Me.TabPage2.Controls.Add(Me.SwLabel13)
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Controls.Add(Me.pbInsertPurpose)
        Me.TabPage2.Controls.Add(Me.SwPanel4)
        Me.TabPage2.Controls.Add(Me.txtPurpose)
        Me.TabPage2.Controls.Add(Me.lvAvailableTreatments)
        Me.TabPage2.Controls.Add(Me.SwPanel5)
        Me.TabPage2.Controls.Add(Me.cmbDiagnosis)
        Me.TabPage2.Controls.Add(Me.SwLabel4)
        Me.TabPage2.Controls.Add(Me.SwLabel5)
        Me.TabPage2.Controls.Add(Me.pbAdd)
        Me.TabPage2.Controls.Add(Me.pbRemove)
        Me.TabPage2.Controls.Add(Me.SwPanel1)
        Me.TabPage2.Controls.Add(Me.SwLabel1)
        Me.TabPage2.Controls.Add(Me.fgSelectedTreatments)
        Me.TabPage2.Controls.Add(Me.SwPanel2)
        Me.TabPage2.Controls.Add(Me.SwPanel3)
        Me.TabPage2.Controls.Add(Me.SwLabel17)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(778, 521)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Plan"
        '
        'txtSequenceNo
        '
        Me.txtSequenceNo.Location = New System.Drawing.Point(744, 32)
        Me.txtSequenceNo.MaxLength = 50
        Me.txtSequenceNo.Name = "txtSequenceNo"
        Me.txtSequenceNo.Size = New System.Drawing.Size(23, 24)
        Me.txtSequenceNo.TabIndex = 196
        Me.txtSequenceNo.Text = ""
        Me.txtSequenceNo.Visible = False
        Me.txtSequenceNo.Z_Val_FieldReference = Nothing
        Me.txtSequenceNo.Z_Val_MaskEdit = ""
        Me.txtSequenceNo.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtSequenceNo.Z_Val_Required = False
        Me.txtSequenceNo.Z_Val_ShowErrorIcon = False
        Me.txtSequenceNo.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtSequenceNo.Z_Val_ValidText = Nothing
        Me.txtSequenceNo.ZColumnName = "sequence_no"
        Me.txtSequenceNo.ZControlId = 0
        Me.txtSequenceNo.ZDataType = "Number"
        Me.txtSequenceNo.ZIsKey = False
        Me.txtSequenceNo.ZNotesMiscKey = False
        Me.txtSequenceNo.ZScreenPartId = 0
        Me.txtSequenceNo.ZTableName = Nothing
        '
        'txtPlanId
        '
        Me.txtPlanId.Location = New System.Drawing.Point(744, 8)
        Me.txtPlanId.MaxLength = 50
        Me.txtPlanId.Name = "txtPlanId"
        Me.txtPlanId.Size = New System.Drawing.Size(23, 24)
        Me.txtPlanId.TabIndex = 195
        Me.txtPlanId.Text = ""
        Me.txtPlanId.Visible = False
        Me.txtPlanId.Z_Val_FieldReference = Nothing
        Me.txtPlanId.Z_Val_MaskEdit = ""
        Me.txtPlanId.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtPlanId.Z_Val_Required = False
        Me.txtPlanId.Z_Val_ShowErrorIcon = False
        Me.txtPlanId.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtPlanId.Z_Val_ValidText = Nothing
        Me.txtPlanId.ZColumnName = "plan_id"
        Me.txtPlanId.ZControlId = 0
        Me.txtPlanId.ZDataType = "Number"
        Me.txtPlanId.ZIsKey = True
        Me.txtPlanId.ZNotesMiscKey = False
        Me.txtPlanId.ZScreenPartId = 0
        Me.txtPlanId.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(616, 8)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 3
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'SwLabel14
        '
        Me.SwLabel14.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel14.Location = New System.Drawing.Point(544, 8)
        Me.SwLabel14.Name = "SwLabel14"
        Me.SwLabel14.Size = New System.Drawing.Size(64, 23)
        Me.SwLabel14.TabIndex = 2
        Me.SwLabel14.Text = "Status:"
        Me.SwLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(104, 8)
        Me.txtDescription.MaxLength = 60
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(424, 24)
        Me.txtDescription.TabIndex = 1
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
        'SwLabel13
        '
        Me.SwLabel13.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel13.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel13.Name = "SwLabel13"
        Me.SwLabel13.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel13.TabIndex = 0
        Me.SwLabel13.Text = "Description:"
        Me.SwLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.rbAll)
        Me.Panel9.Controls.Add(Me.rbRehab)
        Me.Panel9.Controls.Add(Me.rbAdjunctive)
        Me.Panel9.Controls.Add(Me.rbAdjustments)
        Me.Panel9.Location = New System.Drawing.Point(96, 40)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(432, 24)
        Me.Panel9.TabIndex = 194
        Me.Panel9.ZPanelType = 1
        '
        'rbAll
        '
        Me.rbAll.BackColor = System.Drawing.Color.Transparent
        Me.rbAll.Location = New System.Drawing.Point(368, 0)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(72, 24)
        Me.rbAll.TabIndex = 15
        Me.rbAll.Text = "All"
        Me.rbAll.ZCheckedColor = 0
        Me.rbAll.ZColumnName = ""
        Me.rbAll.ZControlId = 0
        Me.rbAll.ZDatabaseValue = Nothing
        Me.rbAll.ZFamily = 0
        Me.rbAll.ZIsKey = False
        Me.rbAll.ZSaveValue = Nothing
        Me.rbAll.ZTableName = Nothing
        '
        'rbRehab
        '
        Me.rbRehab.BackColor = System.Drawing.Color.Transparent
        Me.rbRehab.Location = New System.Drawing.Point(280, 0)
        Me.rbRehab.Name = "rbRehab"
        Me.rbRehab.Size = New System.Drawing.Size(72, 24)
        Me.rbRehab.TabIndex = 14
        Me.rbRehab.Text = "Rehab"
        Me.rbRehab.ZCheckedColor = 0
        Me.rbRehab.ZColumnName = ""
        Me.rbRehab.ZControlId = 0
        Me.rbRehab.ZDatabaseValue = Nothing
        Me.rbRehab.ZFamily = 0
        Me.rbRehab.ZIsKey = False
        Me.rbRehab.ZSaveValue = Nothing
        Me.rbRehab.ZTableName = Nothing
        '
        'rbAdjunctive
        '
        Me.rbAdjunctive.BackColor = System.Drawing.Color.Transparent
        Me.rbAdjunctive.Location = New System.Drawing.Point(120, 0)
        Me.rbAdjunctive.Name = "rbAdjunctive"
        Me.rbAdjunctive.Size = New System.Drawing.Size(160, 24)
        Me.rbAdjunctive.TabIndex = 13
        Me.rbAdjunctive.Text = "Adjunctive Therapy"
        Me.rbAdjunctive.ZCheckedColor = 0
        Me.rbAdjunctive.ZColumnName = ""
        Me.rbAdjunctive.ZControlId = 0
        Me.rbAdjunctive.ZDatabaseValue = Nothing
        Me.rbAdjunctive.ZFamily = 0
        Me.rbAdjunctive.ZIsKey = False
        Me.rbAdjunctive.ZSaveValue = Nothing
        Me.rbAdjunctive.ZTableName = Nothing
        '
        'rbAdjustments
        '
        Me.rbAdjustments.BackColor = System.Drawing.Color.Transparent
        Me.rbAdjustments.Location = New System.Drawing.Point(0, 0)
        Me.rbAdjustments.Name = "rbAdjustments"
        Me.rbAdjustments.Size = New System.Drawing.Size(112, 24)
        Me.rbAdjustments.TabIndex = 12
        Me.rbAdjustments.Text = "Adjustments"
        Me.rbAdjustments.ZCheckedColor = 0
        Me.rbAdjustments.ZColumnName = ""
        Me.rbAdjustments.ZControlId = 0
        Me.rbAdjustments.ZDatabaseValue = Nothing
        Me.rbAdjustments.ZFamily = 1
        Me.rbAdjustments.ZIsKey = False
        Me.rbAdjustments.ZSaveValue = Nothing
        Me.rbAdjustments.ZTableName = Nothing
        '
        'pbInsertPurpose
        '
        Me.pbInsertPurpose.Location = New System.Drawing.Point(128, 448)
        Me.pbInsertPurpose.Name = "pbInsertPurpose"
        Me.pbInsertPurpose.Size = New System.Drawing.Size(32, 23)
        Me.pbInsertPurpose.TabIndex = 193
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SwTextBox3)
        Me.TabPage1.Controls.Add(Me.SwLabel12)
        Me.TabPage1.Controls.Add(Me.SwTextBox2)
        Me.TabPage1.Controls.Add(Me.SwLabel7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(778, 521)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Goals/Comments"
        '
        'SwTextBox3
        '
        Me.SwTextBox3.BackColor = System.Drawing.Color.PapayaWhip
        Me.SwTextBox3.Location = New System.Drawing.Point(8, 232)
        Me.SwTextBox3.Multiline = True
        Me.SwTextBox3.Name = "SwTextBox3"
        Me.SwTextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox3.Size = New System.Drawing.Size(704, 160)
        Me.SwTextBox3.TabIndex = 170
        Me.SwTextBox3.Text = ""
        Me.SwTextBox3.Z_Val_FieldReference = Nothing
        Me.SwTextBox3.Z_Val_MaskEdit = ""
        Me.SwTextBox3.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox3.Z_Val_Required = False
        Me.SwTextBox3.Z_Val_ShowErrorIcon = False
        Me.SwTextBox3.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox3.Z_Val_ValidText = Nothing
        Me.SwTextBox3.ZColumnName = "Plan_Comments"
        Me.SwTextBox3.ZControlId = 0
        Me.SwTextBox3.ZDataType = Nothing
        Me.SwTextBox3.ZIsKey = False
        Me.SwTextBox3.ZNotesMiscKey = False
        Me.SwTextBox3.ZScreenPartId = 19
        Me.SwTextBox3.ZTableName = Nothing
        '
        'SwLabel12
        '
        Me.SwLabel12.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel12.Location = New System.Drawing.Point(8, 208)
        Me.SwLabel12.Name = "SwLabel12"
        Me.SwLabel12.Size = New System.Drawing.Size(600, 23)
        Me.SwLabel12.TabIndex = 169
        Me.SwLabel12.Text = "Additional Comments (Prints on Exams and SOAP's):"
        Me.SwLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwTextBox2
        '
        Me.SwTextBox2.BackColor = System.Drawing.Color.PapayaWhip
        Me.SwTextBox2.Location = New System.Drawing.Point(8, 32)
        Me.SwTextBox2.Multiline = True
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox2.Size = New System.Drawing.Size(704, 160)
        Me.SwTextBox2.TabIndex = 168
        Me.SwTextBox2.Text = ""
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "Plan_goals"
        Me.SwTextBox2.ZControlId = 0
        Me.SwTextBox2.ZDataType = Nothing
        Me.SwTextBox2.ZIsKey = False
        Me.SwTextBox2.ZNotesMiscKey = False
        Me.SwTextBox2.ZScreenPartId = 28
        Me.SwTextBox2.ZTableName = Nothing
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(600, 23)
        Me.SwLabel7.TabIndex = 167
        Me.SwLabel7.Text = "Overall Goals of treatment (Information entered here prints only on the Exam Repo" & _
        "rts):"
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PlanEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(866, 552)
        Me.Controls.Add(Me.SwTabControl1)
        Me.Name = "PlanEdit"
        Me.Text = "Plan"
        Me.ZScreenId = 73
        Me.ZTableName = "plans"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwTabControl1, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SwPanel1.ResumeLayout(False)
        Me.SwPanel2.ResumeLayout(False)
        Me.SwPanel3.ResumeLayout(False)
        Me.SwPanel4.ResumeLayout(False)
        CType(Me.fgSelectedTreatments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SwPanel5.ResumeLayout(False)
        Me.SwTabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
