Partial Public Class PrognosisTypesEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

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
    Friend WithEvents txtPrognosisTypeId As Melralin.Solutions.swWindowControls.swTextBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel()
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox()
        Me.txtPrognosisTypeId = New Melralin.Solutions.swWindowControls.swTextBox()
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
        'txtPrognosisTypeId
        '
        Me.txtPrognosisTypeId.Location = New System.Drawing.Point(192, 48)
        Me.txtPrognosisTypeId.MaxLength = 14
        Me.txtPrognosisTypeId.Name = "txtPrognosisTypeId"
        Me.txtPrognosisTypeId.Size = New System.Drawing.Size(88, 24)
        Me.txtPrognosisTypeId.TabIndex = 13
        Me.txtPrognosisTypeId.Text = ""
        Me.txtPrognosisTypeId.Visible = False
        Me.txtPrognosisTypeId.Z_Val_FieldReference = Nothing
        Me.txtPrognosisTypeId.Z_Val_MaskEdit = ""
        Me.txtPrognosisTypeId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtPrognosisTypeId.Z_Val_Required = False
        Me.txtPrognosisTypeId.Z_Val_ShowErrorIcon = False
        Me.txtPrognosisTypeId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtPrognosisTypeId.Z_Val_ValidText = Nothing
        Me.txtPrognosisTypeId.ZColumnName = "prognosis_type_id"
        Me.txtPrognosisTypeId.ZControlId = 0
        Me.txtPrognosisTypeId.ZDataType = "Number"
        Me.txtPrognosisTypeId.ZIsKey = True
        Me.txtPrognosisTypeId.ZNotesMiscKey = False
        Me.txtPrognosisTypeId.ZScreenPartId = 0
        Me.txtPrognosisTypeId.ZTableName = Nothing
        '
        'PrognosisTypesEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(506, 168)
        Me.Controls.Add(Me.txtPrognosisTypeId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "PrognosisTypesEdit"
        Me.Text = "Introduction Type Edit"
        Me.ZScreenId = 530
        Me.ZTableName = "prognosis_types"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtPrognosisTypeId, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
