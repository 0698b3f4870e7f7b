Partial Class CustomScreenEditOptions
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents inkAccidentDate As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAccidentDate As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel6 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtPhrase As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel1 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lnkhimherLower As System.Windows.Forms.LinkLabel
    Friend WithEvents lblhimherlower As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents LnkHisHer As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhesheLower As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkHeShe As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkTitleLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstLastName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkFirstName As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkhisherLower As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHeSheLower As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblHisHerLower As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblHeSheUpper As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblHisHerUpper As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblTitleLastName As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblFirstLastName As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblFirstName As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents lblAvailableVariables As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtButtonText As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents cmbButtonColor As melralin.solutions.swColorPicker.ColorPicker
    Friend WithEvents cmbPrintIn As melralin.solutions.swWindowControls.swComboBox
    Friend WithEvents cbAllowEdit As melralin.solutions.swWindowControls.swCheckBox
    Friend WithEvents btnRemove As melralin.solutions.swWindowControls.swButtonGeneric
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtButtonText = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New melralin.solutions.swWindowControls.swLabel
        Me.cmbButtonColor = New melralin.solutions.swColorPicker.ColorPicker
        Me.SwLabel6 = New melralin.solutions.swWindowControls.swLabel
        Me.txtPhrase = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New melralin.solutions.swWindowControls.swLabel
        Me.lnkhimherLower = New System.Windows.Forms.LinkLabel
        Me.lblhimherlower = New melralin.solutions.swWindowControls.swLabel
        Me.LnkHisHer = New System.Windows.Forms.LinkLabel
        Me.LnkhesheLower = New System.Windows.Forms.LinkLabel
        Me.LnkHeShe = New System.Windows.Forms.LinkLabel
        Me.LnkTitleLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstLastName = New System.Windows.Forms.LinkLabel
        Me.LnkFirstName = New System.Windows.Forms.LinkLabel
        Me.LnkhisherLower = New System.Windows.Forms.LinkLabel
        Me.lblHeSheLower = New melralin.solutions.swWindowControls.swLabel
        Me.lblHisHerLower = New melralin.solutions.swWindowControls.swLabel
        Me.lblHeSheUpper = New melralin.solutions.swWindowControls.swLabel
        Me.lblHisHerUpper = New melralin.solutions.swWindowControls.swLabel
        Me.lblTitleLastName = New melralin.solutions.swWindowControls.swLabel
        Me.lblFirstLastName = New melralin.solutions.swWindowControls.swLabel
        Me.lblFirstName = New melralin.solutions.swWindowControls.swLabel
        Me.lblAvailableVariables = New melralin.solutions.swWindowControls.swLabel
        Me.cmbPrintIn = New melralin.solutions.swWindowControls.swComboBox
        Me.SwLabel3 = New melralin.solutions.swWindowControls.swLabel
        Me.cbAllowEdit = New melralin.solutions.swWindowControls.swCheckBox
        Me.btnRemove = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.inkAccidentDate = New System.Windows.Forms.LinkLabel
        Me.lblAccidentDate = New melralin.solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.btnRemove)
        Me.pnlStandard.Size = New System.Drawing.Size(80, 591)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.btnRemove, 0)
        '
        'txtButtonText
        '
        Me.txtButtonText.EnableSpellChecking = False
        Me.txtButtonText.Location = New System.Drawing.Point(200, 8)
        Me.txtButtonText.MaxLength = 40
        Me.txtButtonText.Name = "txtButtonText"
        Me.txtButtonText.Size = New System.Drawing.Size(208, 24)
        Me.txtButtonText.TabIndex = 8
        Me.txtButtonText.Z_Val_FieldReference = Nothing
        Me.txtButtonText.Z_Val_MaskEdit = ""
        Me.txtButtonText.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtButtonText.Z_Val_Required = False
        Me.txtButtonText.Z_Val_ShowErrorIcon = False
        Me.txtButtonText.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtButtonText.Z_Val_ValidText = Nothing
        Me.txtButtonText.ZColumnName = "coordinates"
        Me.txtButtonText.ZControlId = 0
        Me.txtButtonText.ZDataType = Nothing
        Me.txtButtonText.ZIsKey = False
        Me.txtButtonText.ZNotesMiscKey = False
        Me.txtButtonText.ZScreenPartId = 0
        Me.txtButtonText.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(104, 24)
        Me.SwLabel2.TabIndex = 7
        Me.SwLabel2.Text = "Button Text:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'cmbButtonColor
        '
        Me.cmbButtonColor.Appearance = melralin.solutions.swColorPicker.ColorPicker.ColorPickerAppearance.winButtonHidden
        Me.cmbButtonColor.Location = New System.Drawing.Point(200, 40)
        Me.cmbButtonColor.Name = "cmbButtonColor"
        Me.cmbButtonColor.Size = New System.Drawing.Size(208, 26)
        Me.cmbButtonColor.TabIndex = 230
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(88, 40)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel6.TabIndex = 229
        Me.SwLabel6.Text = "Button Color:"
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel6.ZControlId = 0
        '
        'txtPhrase
        '
        Me.txtPhrase.AcceptsTab = True
        Me.txtPhrase.EnableSpellChecking = True
        Me.txtPhrase.Location = New System.Drawing.Point(200, 160)
        Me.txtPhrase.MaxLength = 7000
        Me.txtPhrase.Multiline = True
        Me.txtPhrase.Name = "txtPhrase"
        Me.txtPhrase.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPhrase.Size = New System.Drawing.Size(626, 176)
        Me.txtPhrase.TabIndex = 232
        Me.txtPhrase.Z_Val_FieldReference = Nothing
        Me.txtPhrase.Z_Val_MaskEdit = ""
        Me.txtPhrase.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPhrase.Z_Val_Required = False
        Me.txtPhrase.Z_Val_ShowErrorIcon = False
        Me.txtPhrase.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPhrase.Z_Val_ValidText = Nothing
        Me.txtPhrase.ZColumnName = "phrase_text"
        Me.txtPhrase.ZControlId = 0
        Me.txtPhrase.ZDataType = Nothing
        Me.txtPhrase.ZIsKey = False
        Me.txtPhrase.ZNotesMiscKey = False
        Me.txtPhrase.ZScreenPartId = 0
        Me.txtPhrase.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 160)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel1.TabIndex = 231
        Me.SwLabel1.Text = "Phrase:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'lnkhimherLower
        '
        Me.lnkhimherLower.BackColor = System.Drawing.Color.Transparent
        Me.lnkhimherLower.Location = New System.Drawing.Point(344, 536)
        Me.lnkhimherLower.Name = "lnkhimherLower"
        Me.lnkhimherLower.Size = New System.Drawing.Size(128, 23)
        Me.lnkhimherLower.TabIndex = 249
        Me.lnkhimherLower.TabStop = True
        Me.lnkhimherLower.Text = "<him/her>"
        '
        'lblhimherlower
        '
        Me.lblhimherlower.BackColor = System.Drawing.Color.Transparent
        Me.lblhimherlower.Location = New System.Drawing.Point(120, 536)
        Me.lblhimherlower.Name = "lblhimherlower"
        Me.lblhimherlower.Size = New System.Drawing.Size(160, 24)
        Me.lblhimherlower.TabIndex = 248
        Me.lblhimherlower.Text = "him/her (lower case)"
        Me.lblhimherlower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblhimherlower.ZControlId = 0
        '
        'LnkHisHer
        '
        Me.LnkHisHer.BackColor = System.Drawing.Color.Transparent
        Me.LnkHisHer.Location = New System.Drawing.Point(344, 440)
        Me.LnkHisHer.Name = "LnkHisHer"
        Me.LnkHisHer.Size = New System.Drawing.Size(128, 23)
        Me.LnkHisHer.TabIndex = 247
        Me.LnkHisHer.TabStop = True
        Me.LnkHisHer.Text = "<His/Her>"
        '
        'LnkhesheLower
        '
        Me.LnkhesheLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhesheLower.Location = New System.Drawing.Point(344, 512)
        Me.LnkhesheLower.Name = "LnkhesheLower"
        Me.LnkhesheLower.Size = New System.Drawing.Size(128, 23)
        Me.LnkhesheLower.TabIndex = 246
        Me.LnkhesheLower.TabStop = True
        Me.LnkhesheLower.Text = "<he/she>"
        '
        'LnkHeShe
        '
        Me.LnkHeShe.BackColor = System.Drawing.Color.Transparent
        Me.LnkHeShe.Location = New System.Drawing.Point(344, 464)
        Me.LnkHeShe.Name = "LnkHeShe"
        Me.LnkHeShe.Size = New System.Drawing.Size(128, 23)
        Me.LnkHeShe.TabIndex = 245
        Me.LnkHeShe.TabStop = True
        Me.LnkHeShe.Text = "<He/She>"
        '
        'LnkTitleLastName
        '
        Me.LnkTitleLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkTitleLastName.Location = New System.Drawing.Point(344, 416)
        Me.LnkTitleLastName.Name = "LnkTitleLastName"
        Me.LnkTitleLastName.Size = New System.Drawing.Size(128, 23)
        Me.LnkTitleLastName.TabIndex = 244
        Me.LnkTitleLastName.TabStop = True
        Me.LnkTitleLastName.Text = "<TitleLastName>"
        '
        'LnkFirstLastName
        '
        Me.LnkFirstLastName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstLastName.Location = New System.Drawing.Point(344, 392)
        Me.LnkFirstLastName.Name = "LnkFirstLastName"
        Me.LnkFirstLastName.Size = New System.Drawing.Size(128, 23)
        Me.LnkFirstLastName.TabIndex = 243
        Me.LnkFirstLastName.TabStop = True
        Me.LnkFirstLastName.Text = "<FirstLastName>"
        '
        'LnkFirstName
        '
        Me.LnkFirstName.BackColor = System.Drawing.Color.Transparent
        Me.LnkFirstName.Location = New System.Drawing.Point(344, 368)
        Me.LnkFirstName.Name = "LnkFirstName"
        Me.LnkFirstName.Size = New System.Drawing.Size(128, 23)
        Me.LnkFirstName.TabIndex = 242
        Me.LnkFirstName.TabStop = True
        Me.LnkFirstName.Text = "<FirstName>"
        '
        'LnkhisherLower
        '
        Me.LnkhisherLower.BackColor = System.Drawing.Color.Transparent
        Me.LnkhisherLower.Location = New System.Drawing.Point(344, 488)
        Me.LnkhisherLower.Name = "LnkhisherLower"
        Me.LnkhisherLower.Size = New System.Drawing.Size(128, 23)
        Me.LnkhisherLower.TabIndex = 241
        Me.LnkhisherLower.TabStop = True
        Me.LnkhisherLower.Text = "<his/her>"
        '
        'lblHeSheLower
        '
        Me.lblHeSheLower.BackColor = System.Drawing.Color.Transparent
        Me.lblHeSheLower.Location = New System.Drawing.Point(120, 512)
        Me.lblHeSheLower.Name = "lblHeSheLower"
        Me.lblHeSheLower.Size = New System.Drawing.Size(160, 24)
        Me.lblHeSheLower.TabIndex = 240
        Me.lblHeSheLower.Text = "he/she (lower case)"
        Me.lblHeSheLower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeSheLower.ZControlId = 0
        '
        'lblHisHerLower
        '
        Me.lblHisHerLower.BackColor = System.Drawing.Color.Transparent
        Me.lblHisHerLower.Location = New System.Drawing.Point(120, 488)
        Me.lblHisHerLower.Name = "lblHisHerLower"
        Me.lblHisHerLower.Size = New System.Drawing.Size(152, 24)
        Me.lblHisHerLower.TabIndex = 239
        Me.lblHisHerLower.Text = "his/her (lower case)"
        Me.lblHisHerLower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHisHerLower.ZControlId = 0
        '
        'lblHeSheUpper
        '
        Me.lblHeSheUpper.BackColor = System.Drawing.Color.Transparent
        Me.lblHeSheUpper.Location = New System.Drawing.Point(120, 464)
        Me.lblHeSheUpper.Name = "lblHeSheUpper"
        Me.lblHeSheUpper.Size = New System.Drawing.Size(160, 24)
        Me.lblHeSheUpper.TabIndex = 238
        Me.lblHeSheUpper.Text = "He/She (upper case)"
        Me.lblHeSheUpper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeSheUpper.ZControlId = 0
        '
        'lblHisHerUpper
        '
        Me.lblHisHerUpper.BackColor = System.Drawing.Color.Transparent
        Me.lblHisHerUpper.Location = New System.Drawing.Point(120, 440)
        Me.lblHisHerUpper.Name = "lblHisHerUpper"
        Me.lblHisHerUpper.Size = New System.Drawing.Size(152, 24)
        Me.lblHisHerUpper.TabIndex = 237
        Me.lblHisHerUpper.Text = "His/Her (upper case)"
        Me.lblHisHerUpper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHisHerUpper.ZControlId = 0
        '
        'lblTitleLastName
        '
        Me.lblTitleLastName.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleLastName.Location = New System.Drawing.Point(120, 416)
        Me.lblTitleLastName.Name = "lblTitleLastName"
        Me.lblTitleLastName.Size = New System.Drawing.Size(128, 24)
        Me.lblTitleLastName.TabIndex = 236
        Me.lblTitleLastName.Text = "Title && Last Name"
        Me.lblTitleLastName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitleLastName.ZControlId = 0
        '
        'lblFirstLastName
        '
        Me.lblFirstLastName.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstLastName.Location = New System.Drawing.Point(120, 392)
        Me.lblFirstLastName.Name = "lblFirstLastName"
        Me.lblFirstLastName.Size = New System.Drawing.Size(136, 24)
        Me.lblFirstLastName.TabIndex = 235
        Me.lblFirstLastName.Text = "First && Last Name"
        Me.lblFirstLastName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFirstLastName.ZControlId = 0
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstName.Location = New System.Drawing.Point(120, 368)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(88, 24)
        Me.lblFirstName.TabIndex = 234
        Me.lblFirstName.Text = "First Name"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFirstName.ZControlId = 0
        '
        'lblAvailableVariables
        '
        Me.lblAvailableVariables.BackColor = System.Drawing.Color.Transparent
        Me.lblAvailableVariables.Location = New System.Drawing.Point(88, 344)
        Me.lblAvailableVariables.Name = "lblAvailableVariables"
        Me.lblAvailableVariables.Size = New System.Drawing.Size(160, 24)
        Me.lblAvailableVariables.TabIndex = 233
        Me.lblAvailableVariables.Text = "Available Variables:"
        Me.lblAvailableVariables.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAvailableVariables.ZControlId = 0
        '
        'cmbPrintIn
        '
        Me.cmbPrintIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintIn.Location = New System.Drawing.Point(200, 72)
        Me.cmbPrintIn.Name = "cmbPrintIn"
        Me.cmbPrintIn.Size = New System.Drawing.Size(208, 26)
        Me.cmbPrintIn.TabIndex = 251
        Me.cmbPrintIn.ZColumnName = "status"
        Me.cmbPrintIn.ZComboBoxId = -33
        Me.cmbPrintIn.ZControlId = 0
        Me.cmbPrintIn.ZDataType = Nothing
        Me.cmbPrintIn.ZIsKey = False
        Me.cmbPrintIn.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 72)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel3.TabIndex = 250
        Me.SwLabel3.Text = "Print In:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'cbAllowEdit
        '
        Me.cbAllowEdit.BackColor = System.Drawing.Color.Transparent
        Me.cbAllowEdit.Location = New System.Drawing.Point(200, 112)
        Me.cbAllowEdit.Name = "cbAllowEdit"
        Me.cbAllowEdit.Size = New System.Drawing.Size(448, 40)
        Me.cbAllowEdit.TabIndex = 252
        Me.cbAllowEdit.Text = "Allow editing of the Phrase when selected (Click here if you may want to modify t" & _
            "he selected phrase when used later)"
        Me.cbAllowEdit.UseVisualStyleBackColor = False
        Me.cbAllowEdit.ZCheckedColor = 0
        Me.cbAllowEdit.ZColumnName = "allow_phrase_edit"
        Me.cbAllowEdit.ZControlId = 0
        Me.cbAllowEdit.ZDatabaseValue = Nothing
        Me.cbAllowEdit.ZIsKey = False
        Me.cbAllowEdit.ZSaveValue = "Y"
        Me.cbAllowEdit.ZTableName = Nothing
        '
        'btnRemove
        '
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemove.Location = New System.Drawing.Point(8, 232)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(64, 64)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.ZControlId = 0
        '
        'inkAccidentDate
        '
        Me.inkAccidentDate.BackColor = System.Drawing.Color.Transparent
        Me.inkAccidentDate.Location = New System.Drawing.Point(344, 560)
        Me.inkAccidentDate.Name = "inkAccidentDate"
        Me.inkAccidentDate.Size = New System.Drawing.Size(128, 23)
        Me.inkAccidentDate.TabIndex = 254
        Me.inkAccidentDate.TabStop = True
        Me.inkAccidentDate.Text = "<AccidentDate>"
        '
        'lblAccidentDate
        '
        Me.lblAccidentDate.BackColor = System.Drawing.Color.Transparent
        Me.lblAccidentDate.Location = New System.Drawing.Point(120, 560)
        Me.lblAccidentDate.Name = "lblAccidentDate"
        Me.lblAccidentDate.Size = New System.Drawing.Size(160, 24)
        Me.lblAccidentDate.TabIndex = 253
        Me.lblAccidentDate.Text = "Accident Date"
        Me.lblAccidentDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAccidentDate.ZControlId = 0
        '
        'CustomScreenEditOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(838, 591)
        Me.Controls.Add(Me.inkAccidentDate)
        Me.Controls.Add(Me.lblAccidentDate)
        Me.Controls.Add(Me.cbAllowEdit)
        Me.Controls.Add(Me.cmbPrintIn)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.lnkhimherLower)
        Me.Controls.Add(Me.lblhimherlower)
        Me.Controls.Add(Me.LnkHisHer)
        Me.Controls.Add(Me.LnkhesheLower)
        Me.Controls.Add(Me.LnkHeShe)
        Me.Controls.Add(Me.LnkTitleLastName)
        Me.Controls.Add(Me.LnkFirstLastName)
        Me.Controls.Add(Me.LnkFirstName)
        Me.Controls.Add(Me.LnkhisherLower)
        Me.Controls.Add(Me.lblHeSheLower)
        Me.Controls.Add(Me.lblHisHerLower)
        Me.Controls.Add(Me.lblHeSheUpper)
        Me.Controls.Add(Me.lblHisHerUpper)
        Me.Controls.Add(Me.lblTitleLastName)
        Me.Controls.Add(Me.lblFirstLastName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.lblAvailableVariables)
        Me.Controls.Add(Me.txtPhrase)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.cmbButtonColor)
        Me.Controls.Add(Me.SwLabel6)
        Me.Controls.Add(Me.txtButtonText)
        Me.Controls.Add(Me.SwLabel2)
        Me.Name = "CustomScreenEditOptions"
        Me.Text = "Custom Button Options"
        Me.ZScreenId = 521
        Me.ZTableName = ""
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtButtonText, 0)
        Me.Controls.SetChildIndex(Me.SwLabel6, 0)
        Me.Controls.SetChildIndex(Me.cmbButtonColor, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtPhrase, 0)
        Me.Controls.SetChildIndex(Me.lblAvailableVariables, 0)
        Me.Controls.SetChildIndex(Me.lblFirstName, 0)
        Me.Controls.SetChildIndex(Me.lblFirstLastName, 0)
        Me.Controls.SetChildIndex(Me.lblTitleLastName, 0)
        Me.Controls.SetChildIndex(Me.lblHisHerUpper, 0)
        Me.Controls.SetChildIndex(Me.lblHeSheUpper, 0)
        Me.Controls.SetChildIndex(Me.lblHisHerLower, 0)
        Me.Controls.SetChildIndex(Me.lblHeSheLower, 0)
        Me.Controls.SetChildIndex(Me.LnkhisherLower, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstName, 0)
        Me.Controls.SetChildIndex(Me.LnkFirstLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkTitleLastName, 0)
        Me.Controls.SetChildIndex(Me.LnkHeShe, 0)
        Me.Controls.SetChildIndex(Me.LnkhesheLower, 0)
        Me.Controls.SetChildIndex(Me.LnkHisHer, 0)
        Me.Controls.SetChildIndex(Me.lblhimherlower, 0)
        Me.Controls.SetChildIndex(Me.lnkhimherLower, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.cmbPrintIn, 0)
        Me.Controls.SetChildIndex(Me.cbAllowEdit, 0)
        Me.Controls.SetChildIndex(Me.lblAccidentDate, 0)
        Me.Controls.SetChildIndex(Me.inkAccidentDate, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
