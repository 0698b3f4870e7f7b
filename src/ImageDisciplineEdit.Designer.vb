<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageDisciplineEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Component overrides dispose to clean up the component list.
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

    Friend WithEvents SwLabel1 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents txtImageId As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents txtDescription As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox1 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As melralin.solutions.swWindowControls.swLabel
    Friend WithEvents SwFileOpen1 As melralin.solutions.swWindowControls.swFileOpen
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SwLabel1 = New melralin.solutions.swWindowControls.swLabel
        Me.txtDescription = New melralin.solutions.swWindowControls.swTextBox
        Me.txtImageId = New melralin.solutions.swWindowControls.swTextBox
        Me.SwTextBox1 = New melralin.solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New melralin.solutions.swWindowControls.swLabel
        Me.SwFileOpen1 = New melralin.solutions.swWindowControls.swFileOpen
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
        Me.SwLabel1.Location = New System.Drawing.Point(88, 16)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 1
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(200, 16)
        Me.txtDescription.MaxLength = 50
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(424, 24)
        Me.txtDescription.TabIndex = 2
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
        Me.txtImageId.Location = New System.Drawing.Point(480, 88)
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
        'SwTextBox1
        '
        Me.SwTextBox1.Location = New System.Drawing.Point(200, 48)
        Me.SwTextBox1.MaxLength = 100
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.Size = New System.Drawing.Size(424, 24)
        Me.SwTextBox1.TabIndex = 13
        Me.SwTextBox1.Text = ""
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "image_file_name"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 48)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(120, 24)
        Me.SwLabel2.TabIndex = 12
        Me.SwLabel2.Text = "Image Location:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwFileOpen1
        '
        Me.SwFileOpen1.Location = New System.Drawing.Point(624, 48)
        Me.SwFileOpen1.MyFieldToUpdate = Me.SwTextBox1
        Me.SwFileOpen1.Name = "SwFileOpen1"
        Me.SwFileOpen1.Size = New System.Drawing.Size(32, 23)
        Me.SwFileOpen1.TabIndex = 14
        Me.SwFileOpen1.ZFolderOnly = False
        '
        'ImageDisciplineEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(666, 176)
        Me.Controls.Add(Me.SwFileOpen1)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtImageId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "ImageDisciplineEdit"
        Me.Text = "Image Type Edit"
        Me.ZTableName = "image_discipline"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtImageId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwFileOpen1, 0)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
