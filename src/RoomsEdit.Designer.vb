Partial Class RoomsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region " Windows Form Designer generated code "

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

    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtDescription As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtCode As Melralin.Solutions.swWindowControls.swTextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtRoomId As Melralin.Solutions.swWindowControls.swTextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtDescription = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txtCode = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtRoomId = New Melralin.Solutions.swWindowControls.swTextBox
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
        Me.SwLabel1.Location = New System.Drawing.Point(88, 48)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 2
        Me.SwLabel1.Text = "Description:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(192, 48)
        Me.txtDescription.MaxLength = 60
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(304, 24)
        Me.txtDescription.TabIndex = 3
        Me.txtDescription.Text = ""
        Me.txtDescription.Z_Val_FieldReference = Nothing
        Me.txtDescription.Z_Val_MaskEdit = ""
        Me.txtDescription.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Normal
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
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(192, 16)
        Me.txtCode.MaxLength = 14
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(88, 24)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Text = ""
        Me.txtCode.Z_Val_FieldReference = Nothing
        Me.txtCode.Z_Val_MaskEdit = ""
        Me.txtCode.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Normal
        Me.txtCode.Z_Val_Required = False
        Me.txtCode.Z_Val_ShowErrorIcon = False
        Me.txtCode.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtCode.Z_Val_ValidText = Nothing
        Me.txtCode.ZColumnName = "room_code"
        Me.txtCode.ZControlId = 0
        Me.txtCode.ZDataType = ""
        Me.txtCode.ZIsKey = False
        Me.txtCode.ZNotesMiscKey = False
        Me.txtCode.ZScreenPartId = 0
        Me.txtCode.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 16)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.TabIndex = 0
        Me.SwLabel3.Text = "Code:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRoomId
        '
        Me.txtRoomId.Location = New System.Drawing.Point(104, 144)
        Me.txtRoomId.MaxLength = 14
        Me.txtRoomId.Name = "txtRoomId"
        Me.txtRoomId.Size = New System.Drawing.Size(88, 24)
        Me.txtRoomId.TabIndex = 13
        Me.txtRoomId.Text = ""
        Me.txtRoomId.Visible = False
        Me.txtRoomId.Z_Val_FieldReference = Nothing
        Me.txtRoomId.Z_Val_MaskEdit = ""
        Me.txtRoomId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Normal
        Me.txtRoomId.Z_Val_Required = False
        Me.txtRoomId.Z_Val_ShowErrorIcon = False
        Me.txtRoomId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtRoomId.Z_Val_ValidText = Nothing
        Me.txtRoomId.ZColumnName = "room_id"
        Me.txtRoomId.ZControlId = 0
        Me.txtRoomId.ZDataType = "Number"
        Me.txtRoomId.ZIsKey = True
        Me.txtRoomId.ZNotesMiscKey = False
        Me.txtRoomId.ZScreenPartId = 0
        Me.txtRoomId.ZTableName = Nothing
        '
        'RoomsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(506, 168)
        Me.Controls.Add(Me.txtRoomId)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.SwLabel1)
        Me.Name = "RoomsEdit"
        Me.Text = "Rooms Edit"
        Me.ZScreenId = 532
        Me.ZTableName = "rooms"
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtDescription, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtCode, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.txtRoomId, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
