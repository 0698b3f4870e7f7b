Partial Class IntroductionTypesEdit

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
    Friend WithEvents txtIntroductionTypeId As Melralin.Solutions.swWindowControls.swTextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel()
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtIntroductionTypeId = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 168)
        Me.pnlStandard.TabIndex = 6
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 16)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 2
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(192, 16)
        Me.txtDescription.MaxLength = 30
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(304, 24)
        Me.txtDescription.TabIndex = 3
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
        'txtIntroductionTypeId
        '
        Me.txtIntroductionTypeId.Location = New System.Drawing.Point(192, 48)
        Me.txtIntroductionTypeId.MaxLength = 14
        Me.txtIntroductionTypeId.Name = "txtIntroductionTypeId"
        Me.txtIntroductionTypeId.Size = New System.Drawing.Size(88, 24)
        Me.txtIntroductionTypeId.TabIndex = 13
        Me.txtIntroductionTypeId.Text = ""
        Me.txtIntroductionTypeId.Visible = False
        Me.txtIntroductionTypeId.Z_Val_FieldReference = Nothing
        Me.txtIntroductionTypeId.Z_Val_MaskEdit = ""
        Me.txtIntroductionTypeId.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtIntroductionTypeId.Z_Val_Required = False
        Me.txtIntroductionTypeId.Z_Val_ShowErrorIcon = False
        Me.txtIntroductionTypeId.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtIntroductionTypeId.Z_Val_ValidText = Nothing
        Me.txtIntroductionTypeId.ZColumnName = "introduction_type_id"
        Me.txtIntroductionTypeId.ZControlId = 0
        Me.txtIntroductionTypeId.ZDataType = "Number"
        Me.txtIntroductionTypeId.ZIsKey = True
        Me.txtIntroductionTypeId.ZNotesMiscKey = False
        Me.txtIntroductionTypeId.ZScreenPartId = 0
        Me.txtIntroductionTypeId.ZTableName = Nothing
        '
        'IntroductionTypesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(506, 168)
        Me.Controls.Add(Me.txtIntroductionTypeId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "IntroductionTypesEdit"
        Me.Text = "Introduction Type Edit"
        Me.ZScreenId = 528
        Me.ZTableName = "introduction_types"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtIntroductionTypeId, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
