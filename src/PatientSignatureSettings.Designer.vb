Partial Class PatientSignatureSettings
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

    Friend WithEvents txtPostSignatureId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cbShowCpt As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents rb4x5 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtInstructions1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtInstructions2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtTerms1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtTerms2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents rb4x3 As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents txtPostMessage2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtPostMessage1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtPostMessage3 As Melralin.Solutions.swWindowControls.swTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cbShowCpt = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.txtPostSignatureId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.rb4x3 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.rb4x5 = New Melralin.Solutions.swWindowControls.swRadioButton
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtInstructions1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtInstructions2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtTerms1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtTerms2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtPostMessage2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtPostMessage1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtPostMessage3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 285)
        '
        'cbShowCpt
        '
        Me.cbShowCpt.BackColor = System.Drawing.Color.Transparent
        Me.cbShowCpt.Location = New System.Drawing.Point(268, 92)
        Me.cbShowCpt.Name = "cbShowCpt"
        Me.cbShowCpt.Size = New System.Drawing.Size(22, 23)
        Me.cbShowCpt.TabIndex = 7
        Me.cbShowCpt.UseVisualStyleBackColor = False
        Me.cbShowCpt.ZCheckedColor = 0
        Me.cbShowCpt.ZColumnName = "show_cpt_code"
        Me.cbShowCpt.ZControlId = 0
        Me.cbShowCpt.ZDatabaseValue = Nothing
        Me.cbShowCpt.ZIsKey = False
        Me.cbShowCpt.ZSaveValue = "Y"
        Me.cbShowCpt.ZTableName = Nothing
        '
        'txtPostSignatureId
        '
        Me.txtPostSignatureId.Location = New System.Drawing.Point(641, 92)
        Me.txtPostSignatureId.MaxLength = 14
        Me.txtPostSignatureId.Name = "txtPostSignatureId"
        Me.txtPostSignatureId.Size = New System.Drawing.Size(59, 24)
        Me.txtPostSignatureId.TabIndex = 15
        Me.txtPostSignatureId.Visible = False
        Me.txtPostSignatureId.Z_Val_FieldReference = Nothing
        Me.txtPostSignatureId.Z_Val_MaskEdit = ""
        Me.txtPostSignatureId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPostSignatureId.Z_Val_Required = False
        Me.txtPostSignatureId.Z_Val_ShowErrorIcon = False
        Me.txtPostSignatureId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPostSignatureId.Z_Val_ValidText = Nothing
        Me.txtPostSignatureId.ZColumnName = "post_signature_settings_id"
        Me.txtPostSignatureId.ZControlId = 0
        Me.txtPostSignatureId.ZDataType = "Number"
        Me.txtPostSignatureId.ZIsKey = True
        Me.txtPostSignatureId.ZNotesMiscKey = False
        Me.txtPostSignatureId.ZScreenPartId = 0
        Me.txtPostSignatureId.ZTableName = Nothing
        '
        'rb4x3
        '
        Me.rb4x3.BackColor = System.Drawing.Color.Transparent
        Me.rb4x3.Location = New System.Drawing.Point(268, 8)
        Me.rb4x3.Name = "rb4x3"
        Me.rb4x3.Size = New System.Drawing.Size(112, 24)
        Me.rb4x3.TabIndex = 1
        Me.rb4x3.Text = "4x3"
        Me.rb4x3.UseVisualStyleBackColor = False
        Me.rb4x3.ZCheckedColor = 0
        Me.rb4x3.ZColumnName = "signature_pad_type"
        Me.rb4x3.ZControlId = 0
        Me.rb4x3.ZDatabaseValue = ""
        Me.rb4x3.ZFamily = Melralin.Solutions.swWindowControls.swRadioButton.Families.RB_Fam_1
        Me.rb4x3.ZIsKey = False
        Me.rb4x3.ZSaveValue = ""
        Me.rb4x3.ZTableName = Nothing
        '
        'rb4x5
        '
        Me.rb4x5.BackColor = System.Drawing.Color.Transparent
        Me.rb4x5.Location = New System.Drawing.Point(370, 8)
        Me.rb4x5.Name = "rb4x5"
        Me.rb4x5.Size = New System.Drawing.Size(112, 24)
        Me.rb4x5.TabIndex = 2
        Me.rb4x5.Text = "4x5"
        Me.rb4x5.UseVisualStyleBackColor = False
        Me.rb4x5.ZCheckedColor = 0
        Me.rb4x5.ZColumnName = "signature_pad_type"
        Me.rb4x5.ZControlId = 0
        Me.rb4x5.ZDatabaseValue = ""
        Me.rb4x5.ZFamily = Melralin.Solutions.swWindowControls.swRadioButton.Families.Rb_Fam_0
        Me.rb4x5.ZIsKey = False
        Me.rb4x5.ZSaveValue = ""
        Me.rb4x5.ZTableName = Nothing
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(85, 9)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(141, 23)
        Me.SwLabel4.TabIndex = 0
        Me.SwLabel4.Text = "Signature Pad:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel4.ZControlId = 0
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(85, 32)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(152, 23)
        Me.SwLabel1.TabIndex = 3
        Me.SwLabel1.Text = "Opening Instructions:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'txtInstructions1
        '
        Me.txtInstructions1.Location = New System.Drawing.Point(268, 32)
        Me.txtInstructions1.MaxLength = 60
        Me.txtInstructions1.Name = "txtInstructions1"
        Me.txtInstructions1.Size = New System.Drawing.Size(432, 24)
        Me.txtInstructions1.TabIndex = 4
        Me.txtInstructions1.Z_Val_FieldReference = Nothing
        Me.txtInstructions1.Z_Val_MaskEdit = ""
        Me.txtInstructions1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtInstructions1.Z_Val_Required = False
        Me.txtInstructions1.Z_Val_ShowErrorIcon = False
        Me.txtInstructions1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtInstructions1.Z_Val_ValidText = Nothing
        Me.txtInstructions1.ZColumnName = "opening_instructions1"
        Me.txtInstructions1.ZControlId = 0
        Me.txtInstructions1.ZDataType = Nothing
        Me.txtInstructions1.ZIsKey = False
        Me.txtInstructions1.ZNotesMiscKey = False
        Me.txtInstructions1.ZScreenPartId = 0
        Me.txtInstructions1.ZTableName = Nothing
        '
        'txtInstructions2
        '
        Me.txtInstructions2.Location = New System.Drawing.Point(268, 62)
        Me.txtInstructions2.MaxLength = 60
        Me.txtInstructions2.Name = "txtInstructions2"
        Me.txtInstructions2.Size = New System.Drawing.Size(432, 24)
        Me.txtInstructions2.TabIndex = 5
        Me.txtInstructions2.Z_Val_FieldReference = Nothing
        Me.txtInstructions2.Z_Val_MaskEdit = ""
        Me.txtInstructions2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtInstructions2.Z_Val_Required = False
        Me.txtInstructions2.Z_Val_ShowErrorIcon = False
        Me.txtInstructions2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtInstructions2.Z_Val_ValidText = Nothing
        Me.txtInstructions2.ZColumnName = "opening_instructions2"
        Me.txtInstructions2.ZControlId = 0
        Me.txtInstructions2.ZDataType = Nothing
        Me.txtInstructions2.ZIsKey = False
        Me.txtInstructions2.ZNotesMiscKey = False
        Me.txtInstructions2.ZScreenPartId = 0
        Me.txtInstructions2.ZTableName = Nothing
        '
        'txtTerms1
        '
        Me.txtTerms1.Location = New System.Drawing.Point(268, 122)
        Me.txtTerms1.MaxLength = 60
        Me.txtTerms1.Name = "txtTerms1"
        Me.txtTerms1.Size = New System.Drawing.Size(432, 24)
        Me.txtTerms1.TabIndex = 9
        Me.txtTerms1.Z_Val_FieldReference = Nothing
        Me.txtTerms1.Z_Val_MaskEdit = ""
        Me.txtTerms1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtTerms1.Z_Val_Required = False
        Me.txtTerms1.Z_Val_ShowErrorIcon = False
        Me.txtTerms1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtTerms1.Z_Val_ValidText = Nothing
        Me.txtTerms1.ZColumnName = "terms_and_agreements1"
        Me.txtTerms1.ZControlId = 0
        Me.txtTerms1.ZDataType = Nothing
        Me.txtTerms1.ZIsKey = False
        Me.txtTerms1.ZNotesMiscKey = False
        Me.txtTerms1.ZScreenPartId = 0
        Me.txtTerms1.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(85, 92)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(152, 23)
        Me.SwLabel2.TabIndex = 6
        Me.SwLabel2.Text = "Show CPT Code:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(85, 123)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(179, 23)
        Me.SwLabel3.TabIndex = 8
        Me.SwLabel3.Text = "Terms and Agreements:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'txtTerms2
        '
        Me.txtTerms2.Location = New System.Drawing.Point(268, 152)
        Me.txtTerms2.MaxLength = 60
        Me.txtTerms2.Name = "txtTerms2"
        Me.txtTerms2.Size = New System.Drawing.Size(432, 24)
        Me.txtTerms2.TabIndex = 10
        Me.txtTerms2.Z_Val_FieldReference = Nothing
        Me.txtTerms2.Z_Val_MaskEdit = ""
        Me.txtTerms2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtTerms2.Z_Val_Required = False
        Me.txtTerms2.Z_Val_ShowErrorIcon = False
        Me.txtTerms2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtTerms2.Z_Val_ValidText = Nothing
        Me.txtTerms2.ZColumnName = "terms_and_agreements2"
        Me.txtTerms2.ZControlId = 0
        Me.txtTerms2.ZDataType = Nothing
        Me.txtTerms2.ZIsKey = False
        Me.txtTerms2.ZNotesMiscKey = False
        Me.txtTerms2.ZScreenPartId = 0
        Me.txtTerms2.ZTableName = Nothing
        '
        'txtPostMessage2
        '
        Me.txtPostMessage2.Location = New System.Drawing.Point(268, 223)
        Me.txtPostMessage2.MaxLength = 60
        Me.txtPostMessage2.Name = "txtPostMessage2"
        Me.txtPostMessage2.Size = New System.Drawing.Size(432, 24)
        Me.txtPostMessage2.TabIndex = 13
        Me.txtPostMessage2.Z_Val_FieldReference = Nothing
        Me.txtPostMessage2.Z_Val_MaskEdit = ""
        Me.txtPostMessage2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPostMessage2.Z_Val_Required = False
        Me.txtPostMessage2.Z_Val_ShowErrorIcon = False
        Me.txtPostMessage2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPostMessage2.Z_Val_ValidText = Nothing
        Me.txtPostMessage2.ZColumnName = "post_message2"
        Me.txtPostMessage2.ZControlId = 0
        Me.txtPostMessage2.ZDataType = Nothing
        Me.txtPostMessage2.ZIsKey = False
        Me.txtPostMessage2.ZNotesMiscKey = False
        Me.txtPostMessage2.ZScreenPartId = 0
        Me.txtPostMessage2.ZTableName = Nothing
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(85, 194)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(179, 23)
        Me.SwLabel5.TabIndex = 11
        Me.SwLabel5.Text = "Post Message:"
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel5.ZControlId = 0
        '
        'txtPostMessage1
        '
        Me.txtPostMessage1.Location = New System.Drawing.Point(268, 193)
        Me.txtPostMessage1.MaxLength = 60
        Me.txtPostMessage1.Name = "txtPostMessage1"
        Me.txtPostMessage1.Size = New System.Drawing.Size(432, 24)
        Me.txtPostMessage1.TabIndex = 12
        Me.txtPostMessage1.Z_Val_FieldReference = Nothing
        Me.txtPostMessage1.Z_Val_MaskEdit = ""
        Me.txtPostMessage1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPostMessage1.Z_Val_Required = False
        Me.txtPostMessage1.Z_Val_ShowErrorIcon = False
        Me.txtPostMessage1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPostMessage1.Z_Val_ValidText = Nothing
        Me.txtPostMessage1.ZColumnName = "post_message1"
        Me.txtPostMessage1.ZControlId = 0
        Me.txtPostMessage1.ZDataType = Nothing
        Me.txtPostMessage1.ZIsKey = False
        Me.txtPostMessage1.ZNotesMiscKey = False
        Me.txtPostMessage1.ZScreenPartId = 0
        Me.txtPostMessage1.ZTableName = Nothing
        '
        'txtPostMessage3
        '
        Me.txtPostMessage3.Location = New System.Drawing.Point(268, 253)
        Me.txtPostMessage3.MaxLength = 60
        Me.txtPostMessage3.Name = "txtPostMessage3"
        Me.txtPostMessage3.Size = New System.Drawing.Size(432, 24)
        Me.txtPostMessage3.TabIndex = 14
        Me.txtPostMessage3.Z_Val_FieldReference = Nothing
        Me.txtPostMessage3.Z_Val_MaskEdit = ""
        Me.txtPostMessage3.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPostMessage3.Z_Val_Required = False
        Me.txtPostMessage3.Z_Val_ShowErrorIcon = False
        Me.txtPostMessage3.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPostMessage3.Z_Val_ValidText = Nothing
        Me.txtPostMessage3.ZColumnName = "post_message3"
        Me.txtPostMessage3.ZControlId = 0
        Me.txtPostMessage3.ZDataType = Nothing
        Me.txtPostMessage3.ZIsKey = False
        Me.txtPostMessage3.ZNotesMiscKey = False
        Me.txtPostMessage3.ZScreenPartId = 0
        Me.txtPostMessage3.ZTableName = Nothing
        '
        'PatientSignatureSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(708, 285)
        Me.Controls.Add(Me.txtPostMessage3)
        Me.Controls.Add(Me.txtPostMessage2)
        Me.Controls.Add(Me.SwLabel5)
        Me.Controls.Add(Me.txtPostMessage1)
        Me.Controls.Add(Me.txtTerms2)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtTerms1)
        Me.Controls.Add(Me.txtInstructions2)
        Me.Controls.Add(Me.txtInstructions1)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.rb4x5)
        Me.Controls.Add(Me.rb4x3)
        Me.Controls.Add(Me.txtPostSignatureId)
        Me.Controls.Add(Me.cbShowCpt)
        Me.Name = "PatientSignatureSettings"
        Me.Text = "Post Signature Settings"
        Me.ZTableName = "post_signature_settings"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.cbShowCpt, 0)
        Me.Controls.SetChildIndex(Me.txtPostSignatureId, 0)
        Me.Controls.SetChildIndex(Me.rb4x3, 0)
        Me.Controls.SetChildIndex(Me.rb4x5, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtInstructions1, 0)
        Me.Controls.SetChildIndex(Me.txtInstructions2, 0)
        Me.Controls.SetChildIndex(Me.txtTerms1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.txtTerms2, 0)
        Me.Controls.SetChildIndex(Me.txtPostMessage1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel5, 0)
        Me.Controls.SetChildIndex(Me.txtPostMessage2, 0)
        Me.Controls.SetChildIndex(Me.txtPostMessage3, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
