<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaitingRoomSettings
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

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

    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwCheckBox10 As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents txtShowScreenSeconds As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblFinalScreenShow As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwCheckBox1 As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents SwFileOpen1 As Melralin.Solutions.swWindowControls.swFileOpen
    Friend WithEvents txtCustomSoundFilePath As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents pbTest As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents txtWaitingRoomId As Melralin.Solutions.swWindowControls.swTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WaitingRoomSettings))
        Me.txtWaitingRoomId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwTextBox1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwCheckBox10 = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.txtShowScreenSeconds = New Melralin.Solutions.swWindowControls.swTextBox
        Me.lblFinalScreenShow = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwCheckBox1 = New Melralin.Solutions.swWindowControls.swCheckBox
        Me.SwFileOpen1 = New Melralin.Solutions.swWindowControls.swFileOpen
        Me.txtCustomSoundFilePath = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pbTest = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 209)
        '
        'txtWaitingRoomId
        '
        Me.txtWaitingRoomId.EnableSpellChecking = False
        Me.txtWaitingRoomId.Location = New System.Drawing.Point(635, 170)
        Me.txtWaitingRoomId.MaxLength = 14
        Me.txtWaitingRoomId.Name = "txtWaitingRoomId"
        Me.txtWaitingRoomId.Size = New System.Drawing.Size(59, 24)
        Me.txtWaitingRoomId.TabIndex = 11
        Me.txtWaitingRoomId.Visible = False
        Me.txtWaitingRoomId.Z_Val_FieldReference = Nothing
        Me.txtWaitingRoomId.Z_Val_MaskEdit = ""
        Me.txtWaitingRoomId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Comments
        Me.txtWaitingRoomId.Z_Val_Required = False
        Me.txtWaitingRoomId.Z_Val_ShowErrorIcon = False
        Me.txtWaitingRoomId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.DateMDY
        Me.txtWaitingRoomId.Z_Val_ValidText = Nothing
        Me.txtWaitingRoomId.ZColumnName = "waiting_room_id"
        Me.txtWaitingRoomId.ZControlId = 0
        Me.txtWaitingRoomId.ZDataType = "Number"
        Me.txtWaitingRoomId.ZIsKey = True
        Me.txtWaitingRoomId.ZNotesMiscKey = False
        Me.txtWaitingRoomId.ZScreenPartId = 0
        Me.txtWaitingRoomId.ZTableName = Nothing
        '
        'SwTextBox1
        '
        Me.SwTextBox1.EnableSpellChecking = False
        Me.SwTextBox1.Location = New System.Drawing.Point(243, 8)
        Me.SwTextBox1.MaxLength = 300
        Me.SwTextBox1.Multiline = True
        Me.SwTextBox1.Name = "SwTextBox1"
        Me.SwTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SwTextBox1.Size = New System.Drawing.Size(451, 64)
        Me.SwTextBox1.TabIndex = 0
        Me.SwTextBox1.Z_Val_FieldReference = Nothing
        Me.SwTextBox1.Z_Val_MaskEdit = ""
        Me.SwTextBox1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Comments
        Me.SwTextBox1.Z_Val_Required = False
        Me.SwTextBox1.Z_Val_ShowErrorIcon = False
        Me.SwTextBox1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.DateMDY
        Me.SwTextBox1.Z_Val_ValidText = Nothing
        Me.SwTextBox1.ZColumnName = "welcome_msg"
        Me.SwTextBox1.ZControlId = 0
        Me.SwTextBox1.ZDataType = Nothing
        Me.SwTextBox1.ZIsKey = False
        Me.SwTextBox1.ZNotesMiscKey = False
        Me.SwTextBox1.ZScreenPartId = 0
        Me.SwTextBox1.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(93, 9)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(144, 40)
        Me.SwLabel1.TabIndex = 13
        Me.SwLabel1.Text = "Welcome Message:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'SwCheckBox10
        '
        Me.SwCheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox10.Location = New System.Drawing.Point(243, 140)
        Me.SwCheckBox10.Name = "SwCheckBox10"
        Me.SwCheckBox10.Size = New System.Drawing.Size(276, 24)
        Me.SwCheckBox10.TabIndex = 5
        Me.SwCheckBox10.Text = "Play Notification Sound On Update"
        Me.SwCheckBox10.UseVisualStyleBackColor = False
        Me.SwCheckBox10.ZCheckedColor = Melralin.Solutions.swWindowControls.swCheckBox.CheckedColors.Green
        Me.SwCheckBox10.ZColumnName = "sound_on_update"
        Me.SwCheckBox10.ZControlId = 0
        Me.SwCheckBox10.ZDatabaseValue = Nothing
        Me.SwCheckBox10.ZIsKey = False
        Me.SwCheckBox10.ZSaveValue = "Y"
        Me.SwCheckBox10.ZTableName = Nothing
        '
        'txtShowScreenSeconds
        '
        Me.txtShowScreenSeconds.EnableSpellChecking = False
        Me.txtShowScreenSeconds.Location = New System.Drawing.Point(243, 80)
        Me.txtShowScreenSeconds.MaxLength = 2
        Me.txtShowScreenSeconds.Name = "txtShowScreenSeconds"
        Me.txtShowScreenSeconds.Size = New System.Drawing.Size(40, 24)
        Me.txtShowScreenSeconds.TabIndex = 1
        Me.txtShowScreenSeconds.Z_Val_FieldReference = Nothing
        Me.txtShowScreenSeconds.Z_Val_MaskEdit = ""
        Me.txtShowScreenSeconds.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Comments
        Me.txtShowScreenSeconds.Z_Val_Required = False
        Me.txtShowScreenSeconds.Z_Val_ShowErrorIcon = False
        Me.txtShowScreenSeconds.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.DateMDY
        Me.txtShowScreenSeconds.Z_Val_ValidText = Nothing
        Me.txtShowScreenSeconds.ZColumnName = "num_rows_displayed"
        Me.txtShowScreenSeconds.ZControlId = 0
        Me.txtShowScreenSeconds.ZDataType = "Number"
        Me.txtShowScreenSeconds.ZIsKey = False
        Me.txtShowScreenSeconds.ZNotesMiscKey = False
        Me.txtShowScreenSeconds.ZScreenPartId = 0
        Me.txtShowScreenSeconds.ZTableName = Nothing
        '
        'lblFinalScreenShow
        '
        Me.lblFinalScreenShow.BackColor = System.Drawing.Color.Transparent
        Me.lblFinalScreenShow.Location = New System.Drawing.Point(93, 82)
        Me.lblFinalScreenShow.Name = "lblFinalScreenShow"
        Me.lblFinalScreenShow.Size = New System.Drawing.Size(132, 23)
        Me.lblFinalScreenShow.TabIndex = 26
        Me.lblFinalScreenShow.Text = "Number Of Rows:"
        Me.lblFinalScreenShow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFinalScreenShow.ZControlId = 0
        '
        'SwCheckBox1
        '
        Me.SwCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBox1.Location = New System.Drawing.Point(243, 170)
        Me.SwCheckBox1.Name = "SwCheckBox1"
        Me.SwCheckBox1.Size = New System.Drawing.Size(356, 24)
        Me.SwCheckBox1.TabIndex = 6
        Me.SwCheckBox1.Text = "Dont Check-In Patients Not Assigned A Room"
        Me.SwCheckBox1.UseVisualStyleBackColor = False
        Me.SwCheckBox1.ZCheckedColor = Melralin.Solutions.swWindowControls.swCheckBox.CheckedColors.Green
        Me.SwCheckBox1.ZColumnName = "dont_show_not_assigned"
        Me.SwCheckBox1.ZControlId = 0
        Me.SwCheckBox1.ZDatabaseValue = Nothing
        Me.SwCheckBox1.ZIsKey = False
        Me.SwCheckBox1.ZSaveValue = "Y"
        Me.SwCheckBox1.ZTableName = Nothing
        '
        'SwFileOpen1
        '
        Me.SwFileOpen1.Image = CType(resources.GetObject("SwFileOpen1.Image"), System.Drawing.Image)
        Me.SwFileOpen1.Location = New System.Drawing.Point(598, 110)
        Me.SwFileOpen1.MyFieldToUpdate = Me.txtCustomSoundFilePath
        Me.SwFileOpen1.Name = "SwFileOpen1"
        Me.SwFileOpen1.Size = New System.Drawing.Size(32, 25)
        Me.SwFileOpen1.TabIndex = 3
        Me.SwFileOpen1.ZFolderOnly = False
        '
        'txtCustomSoundFilePath
        '
        Me.txtCustomSoundFilePath.EnableSpellChecking = False
        Me.txtCustomSoundFilePath.Location = New System.Drawing.Point(243, 110)
        Me.txtCustomSoundFilePath.MaxLength = 100
        Me.txtCustomSoundFilePath.Name = "txtCustomSoundFilePath"
        Me.txtCustomSoundFilePath.Size = New System.Drawing.Size(356, 24)
        Me.txtCustomSoundFilePath.TabIndex = 2
        Me.txtCustomSoundFilePath.Z_Val_FieldReference = Nothing
        Me.txtCustomSoundFilePath.Z_Val_MaskEdit = ""
        Me.txtCustomSoundFilePath.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Comments
        Me.txtCustomSoundFilePath.Z_Val_Required = False
        Me.txtCustomSoundFilePath.Z_Val_ShowErrorIcon = False
        Me.txtCustomSoundFilePath.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.DateMDY
        Me.txtCustomSoundFilePath.Z_Val_ValidText = Nothing
        Me.txtCustomSoundFilePath.ZColumnName = "custom_sound_file_path"
        Me.txtCustomSoundFilePath.ZControlId = 0
        Me.txtCustomSoundFilePath.ZDataType = Nothing
        Me.txtCustomSoundFilePath.ZIsKey = False
        Me.txtCustomSoundFilePath.ZNotesMiscKey = False
        Me.txtCustomSoundFilePath.ZScreenPartId = 0
        Me.txtCustomSoundFilePath.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(93, 111)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(144, 23)
        Me.SwLabel2.TabIndex = 33
        Me.SwLabel2.Text = "Custom Sound File:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'pbTest
        '
        Me.pbTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbTest.Location = New System.Drawing.Point(633, 110)
        Me.pbTest.Name = "pbTest"
        Me.pbTest.Size = New System.Drawing.Size(64, 25)
        Me.pbTest.TabIndex = 4
        Me.pbTest.Text = "Play"
        Me.pbTest.ZControlId = 0
        '
        'WaitingRoomSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(703, 209)
        Me.Controls.Add(Me.pbTest)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.SwFileOpen1)
        Me.Controls.Add(Me.txtCustomSoundFilePath)
        Me.Controls.Add(Me.SwCheckBox1)
        Me.Controls.Add(Me.SwCheckBox10)
        Me.Controls.Add(Me.txtShowScreenSeconds)
        Me.Controls.Add(Me.lblFinalScreenShow)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.SwTextBox1)
        Me.Controls.Add(Me.txtWaitingRoomId)
        Me.Name = "WaitingRoomSettings"
        Me.Text = "Waiting Room Settings"
        Me.ZScreenId = 507
        Me.ZTableName = "waiting_room_settings"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtWaitingRoomId, 0)
        Me.Controls.SetChildIndex(Me.SwTextBox1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.lblFinalScreenShow, 0)
        Me.Controls.SetChildIndex(Me.txtShowScreenSeconds, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox10, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBox1, 0)
        Me.Controls.SetChildIndex(Me.txtCustomSoundFilePath, 0)
        Me.Controls.SetChildIndex(Me.SwFileOpen1, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.pbTest, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
