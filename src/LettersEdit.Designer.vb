Partial Class LettersEdit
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
    Friend WithEvents SwLabel1 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtLetterId As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox2 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtSequenceNo As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents fgTags As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents txtLetterText As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwCheckBox1 As melralin.solutions.swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox3 As melralin.solutions.swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox4 As melralin.solutions.swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox5 As melralin.solutions.swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox6 As melralin.solutions.swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox2 As melralin.solutions.swWindowControls.swCheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LettersEdit))
        Me.SwLabel1 = New melralin.solutions.swWindowControls.swLabel
        Me.txtLetterText = New melralin.solutions.swWindowControls.swTextBox
        Me.txtLetterId = New melralin.solutions.swWindowControls.swTextBox
        Me.txtDescription = New melralin.solutions.swWindowControls.swTextBox
        Me.SwTextBox2 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New melralin.solutions.swWindowControls.swLabel
        Me.txtSequenceNo = New melralin.solutions.swWindowControls.swTextBox
        Me.fgTags = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.SwLabel3 = New melralin.solutions.swWindowControls.swLabel
        Me.SwCheckBox1 = New melralin.solutions.swWindowControls.swCheckBox
        Me.SwCheckBox2 = New melralin.solutions.swWindowControls.swCheckBox
        Me.SwCheckBox3 = New melralin.solutions.swWindowControls.swCheckBox
        Me.SwCheckBox4 = New melralin.solutions.swWindowControls.swCheckBox
        Me.SwCheckBox5 = New melralin.solutions.swWindowControls.swCheckBox
        Me.SwCheckBox6 = New melralin.solutions.swWindowControls.swCheckBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgTags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 592)
        Me.pnlStandard.TabIndex = 6
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(136, 23)
        Me.SwLabel1.TabIndex = 0
        Me.SwLabel1.Text = "Letter Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtLetterText
        '
        Me.txtLetterText.Location = New System.Drawing.Point(88, 72)
        Me.txtLetterText.MaxLength = 50000
        Me.txtLetterText.Multiline = True
        Me.txtLetterText.Name = "txtLetterText"
        Me.txtLetterText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLetterText.Size = New System.Drawing.Size(840, 304)
        Me.txtLetterText.TabIndex = 4
        Me.txtLetterText.Z_Val_FieldReference = Nothing
        Me.txtLetterText.Z_Val_MaskEdit = ""
        Me.txtLetterText.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.alpha_only
        Me.txtLetterText.Z_Val_Required = False
        Me.txtLetterText.Z_Val_ShowErrorIcon = False
        Me.txtLetterText.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.no_validation
        Me.txtLetterText.Z_Val_ValidText = Nothing
        Me.txtLetterText.ZColumnName = "letter_text"
        Me.txtLetterText.ZControlId = 0
        Me.txtLetterText.ZDataType = Nothing
        Me.txtLetterText.ZIsKey = False
        Me.txtLetterText.ZNotesMiscKey = False
        Me.txtLetterText.ZScreenPartId = 0
        Me.txtLetterText.ZTableName = Nothing
        '
        'txtLetterId
        '
        Me.txtLetterId.Location = New System.Drawing.Point(728, 8)
        Me.txtLetterId.MaxLength = 14
        Me.txtLetterId.Name = "txtLetterId"
        Me.txtLetterId.Size = New System.Drawing.Size(88, 24)
        Me.txtLetterId.TabIndex = 13
        Me.txtLetterId.Visible = False
        Me.txtLetterId.Z_Val_FieldReference = Nothing
        Me.txtLetterId.Z_Val_MaskEdit = ""
        Me.txtLetterId.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.alpha_only
        Me.txtLetterId.Z_Val_Required = False
        Me.txtLetterId.Z_Val_ShowErrorIcon = False
        Me.txtLetterId.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.no_validation
        Me.txtLetterId.Z_Val_ValidText = Nothing
        Me.txtLetterId.ZColumnName = "Letter_id"
        Me.txtLetterId.ZControlId = 0
        Me.txtLetterId.ZDataType = "Number"
        Me.txtLetterId.ZIsKey = True
        Me.txtLetterId.ZNotesMiscKey = False
        Me.txtLetterId.ZScreenPartId = 0
        Me.txtLetterId.ZTableName = Nothing
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(216, 8)
        Me.txtDescription.MaxLength = 40
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(504, 24)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.alpha_only
        Me.txtDescription.Z_Val_Required = False
        Me.txtDescription.Z_Val_ShowErrorIcon = False
        Me.txtDescription.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.no_validation
        Me.txtDescription.Z_Val_ValidText = Nothing
        Me.txtDescription.ZColumnName = "description"
        Me.txtDescription.ZControlId = 0
        Me.txtDescription.ZDataType = ""
        Me.txtDescription.ZIsKey = False
        Me.txtDescription.ZNotesMiscKey = False
        Me.txtDescription.ZScreenPartId = 0
        Me.txtDescription.ZTableName = Nothing
        '
        'SwTextBox2
        '
        Me.SwTextBox2.Location = New System.Drawing.Point(216, 40)
        Me.SwTextBox2.MaxLength = 40
        Me.SwTextBox2.Name = "SwTextBox2"
        Me.SwTextBox2.Size = New System.Drawing.Size(504, 24)
        Me.SwTextBox2.TabIndex = 3
        Me.SwTextBox2.Z_Val_FieldReference = Nothing
        Me.SwTextBox2.Z_Val_MaskEdit = ""
        Me.SwTextBox2.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.alpha_only
        Me.SwTextBox2.Z_Val_Required = False
        Me.SwTextBox2.Z_Val_ShowErrorIcon = False
        Me.SwTextBox2.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.no_validation
        Me.SwTextBox2.Z_Val_ValidText = Nothing
        Me.SwTextBox2.ZColumnName = "re_description"
        Me.SwTextBox2.ZControlId = 0
        Me.SwTextBox2.ZDataType = ""
        Me.SwTextBox2.ZIsKey = False
        Me.SwTextBox2.ZNotesMiscKey = False
        Me.SwTextBox2.ZScreenPartId = 0
        Me.SwTextBox2.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 40)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(136, 23)
        Me.SwLabel2.TabIndex = 2
        Me.SwLabel2.Text = "RE:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'txtSequenceNo
        '
        Me.txtSequenceNo.Location = New System.Drawing.Point(728, 40)
        Me.txtSequenceNo.MaxLength = 14
        Me.txtSequenceNo.Name = "txtSequenceNo"
        Me.txtSequenceNo.Size = New System.Drawing.Size(88, 24)
        Me.txtSequenceNo.TabIndex = 14
        Me.txtSequenceNo.Visible = False
        Me.txtSequenceNo.Z_Val_FieldReference = Nothing
        Me.txtSequenceNo.Z_Val_MaskEdit = ""
        Me.txtSequenceNo.Z_Val_RegExPattern = melralin.solutions.swWindowControls.swTextBox.RegularExpressionModes.alpha_only
        Me.txtSequenceNo.Z_Val_Required = False
        Me.txtSequenceNo.Z_Val_ShowErrorIcon = False
        Me.txtSequenceNo.Z_Val_ValidationMode = melralin.solutions.swWindowControls.swTextBox.ValidationModes.no_validation
        Me.txtSequenceNo.Z_Val_ValidText = Nothing
        Me.txtSequenceNo.ZColumnName = "sequence_no"
        Me.txtSequenceNo.ZControlId = 0
        Me.txtSequenceNo.ZDataType = "Number"
        Me.txtSequenceNo.ZIsKey = False
        Me.txtSequenceNo.ZNotesMiscKey = False
        Me.txtSequenceNo.ZScreenPartId = 0
        Me.txtSequenceNo.ZTableName = Nothing
        '
        'fgTags
        '
        Me.fgTags.AllowEditing = False
        Me.fgTags.ColumnInfo = resources.GetString("fgTags.ColumnInfo")
        Me.fgTags.ExtendLastCol = True
        Me.fgTags.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgTags.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fgTags.Location = New System.Drawing.Point(88, 408)
        Me.fgTags.Name = "fgTags"
        Me.fgTags.Rows.DefaultSize = 21
        Me.fgTags.Rows.Fixed = 0
        Me.fgTags.Size = New System.Drawing.Size(840, 120)
        Me.fgTags.StyleInfo = resources.GetString("fgTags.StyleInfo")
        Me.fgTags.TabIndex = 15
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 384)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(496, 23)
        Me.SwLabel3.TabIndex = 16
        Me.SwLabel3.Text = "Available Tags: Click link to insert into letter"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'SwCheckBox1
        '
        Me.SwCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox1.Location = New System.Drawing.Point(88, 536)
        Me.SwCheckBox1.Name = "SwCheckBox1"
        Me.SwCheckBox1.Size = New System.Drawing.Size(232, 24)
        Me.SwCheckBox1.TabIndex = 25
        Me.SwCheckBox1.Text = "Center Office Header"
        Me.SwCheckBox1.UseVisualStyleBackColor = False
        Me.SwCheckBox1.ZCheckedColor = melralin.solutions.swWindowControls.swCheckBox.CheckColorEnum.y_n
        Me.SwCheckBox1.ZColumnName = "center_header"
        Me.SwCheckBox1.ZControlId = 0
        Me.SwCheckBox1.ZDatabaseValue = Nothing
        Me.SwCheckBox1.ZIsKey = False
        Me.SwCheckBox1.ZSaveValue = "Y"
        Me.SwCheckBox1.ZTableName = Nothing
        '
        'SwCheckBox2
        '
        Me.SwCheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox2.Location = New System.Drawing.Point(88, 568)
        Me.SwCheckBox2.Name = "SwCheckBox2"
        Me.SwCheckBox2.Size = New System.Drawing.Size(232, 24)
        Me.SwCheckBox2.TabIndex = 26
        Me.SwCheckBox2.Text = "Do NOT print office header"
        Me.SwCheckBox2.UseVisualStyleBackColor = False
        Me.SwCheckBox2.ZCheckedColor = melralin.solutions.swWindowControls.swCheckBox.CheckColorEnum.y_n
        Me.SwCheckBox2.ZColumnName = "no_print_header"
        Me.SwCheckBox2.ZControlId = 0
        Me.SwCheckBox2.ZDatabaseValue = Nothing
        Me.SwCheckBox2.ZIsKey = False
        Me.SwCheckBox2.ZSaveValue = "Y"
        Me.SwCheckBox2.ZTableName = Nothing
        '
        'SwCheckBox3
        '
        Me.SwCheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox3.Location = New System.Drawing.Point(314, 568)
        Me.SwCheckBox3.Name = "SwCheckBox3"
        Me.SwCheckBox3.Size = New System.Drawing.Size(270, 24)
        Me.SwCheckBox3.TabIndex = 27
        Me.SwCheckBox3.Text = "Do NOT print recipient address"
        Me.SwCheckBox3.UseVisualStyleBackColor = False
        Me.SwCheckBox3.ZCheckedColor = melralin.solutions.swWindowControls.swCheckBox.CheckColorEnum.y_n
        Me.SwCheckBox3.ZColumnName = "no_print_recipient_address"
        Me.SwCheckBox3.ZControlId = 0
        Me.SwCheckBox3.ZDatabaseValue = Nothing
        Me.SwCheckBox3.ZIsKey = False
        Me.SwCheckBox3.ZSaveValue = "Y"
        Me.SwCheckBox3.ZTableName = Nothing
        '
        'SwCheckBox4
        '
        Me.SwCheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox4.Location = New System.Drawing.Point(314, 536)
        Me.SwCheckBox4.Name = "SwCheckBox4"
        Me.SwCheckBox4.Size = New System.Drawing.Size(232, 24)
        Me.SwCheckBox4.TabIndex = 28
        Me.SwCheckBox4.Text = "Print Provider Signature"
        Me.SwCheckBox4.UseVisualStyleBackColor = False
        Me.SwCheckBox4.ZCheckedColor = melralin.solutions.swWindowControls.swCheckBox.CheckColorEnum.y_n
        Me.SwCheckBox4.ZColumnName = "print_provider_signature"
        Me.SwCheckBox4.ZControlId = 0
        Me.SwCheckBox4.ZDatabaseValue = Nothing
        Me.SwCheckBox4.ZIsKey = False
        Me.SwCheckBox4.ZSaveValue = "Y"
        Me.SwCheckBox4.ZTableName = Nothing
        '
        'SwCheckBox5
        '
        Me.SwCheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox5.Location = New System.Drawing.Point(564, 568)
        Me.SwCheckBox5.Name = "SwCheckBox5"
        Me.SwCheckBox5.Size = New System.Drawing.Size(270, 24)
        Me.SwCheckBox5.TabIndex = 29
        Me.SwCheckBox5.Text = "Print recipient fax"
        Me.SwCheckBox5.UseVisualStyleBackColor = False
        Me.SwCheckBox5.ZCheckedColor = melralin.solutions.swWindowControls.swCheckBox.CheckColorEnum.y_n
        Me.SwCheckBox5.ZColumnName = "print_recipient_fax"
        Me.SwCheckBox5.ZControlId = 0
        Me.SwCheckBox5.ZDatabaseValue = Nothing
        Me.SwCheckBox5.ZIsKey = False
        Me.SwCheckBox5.ZSaveValue = "Y"
        Me.SwCheckBox5.ZTableName = Nothing
        '
        'SwCheckBox6
        '
        Me.SwCheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox6.Location = New System.Drawing.Point(564, 536)
        Me.SwCheckBox6.Name = "SwCheckBox6"
        Me.SwCheckBox6.Size = New System.Drawing.Size(270, 24)
        Me.SwCheckBox6.TabIndex = 30
        Me.SwCheckBox6.Text = "Print recipient phone"
        Me.SwCheckBox6.UseVisualStyleBackColor = False
        Me.SwCheckBox6.ZCheckedColor = melralin.solutions.swWindowControls.swCheckBox.CheckColorEnum.y_n
        Me.SwCheckBox6.ZColumnName = "print_recipient_phone"
        Me.SwCheckBox6.ZControlId = 0
        Me.SwCheckBox6.ZDatabaseValue = Nothing
        Me.SwCheckBox6.ZIsKey = False
        Me.SwCheckBox6.ZSaveValue = "Y"
        Me.SwCheckBox6.ZTableName = Nothing
        '
        'LettersEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(938, 592)
        Me.Controls.Add(Me.SwCheckBox6)
        Me.Controls.Add(Me.SwCheckBox5)
        Me.Controls.Add(Me.SwCheckBox4)
        Me.Controls.Add(Me.SwCheckBox3)
        Me.Controls.Add(Me.SwCheckBox2)
        Me.Controls.Add(Me.SwCheckBox1)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.fgTags)
        Me.Controls.Add(Me.txtSequenceNo)
        Me.Controls.Add(Me.SwTextBox2)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtLetterId)
        Me.Controls.Add(Me.txtLetterText)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "LettersEdit"
        Me.Text = "Letters Edit"
        Me.ZScreenId = 532
        Me.ZTableName = "Letters"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtLetterText, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtLetterId, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox2, 0)
        Me.Controls.SetChildIndex(Me.txtSequenceNo, 0)
        Me.Controls.SetChildIndex(Me.fgTags, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox1, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox2, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox3, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox4, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox5, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox6, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgTags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
