Partial Class RolandMorrisEdit
    Inherits swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As Melralin.Solutions.swWindowControls.swTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SwLabel8 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel9 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel10 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel11 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel7 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel14 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SwLabel12 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel13 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel15 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel16 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel17 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel18 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel19 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel20 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel21 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel22 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel23 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel24 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txt1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt12 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt11 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt10 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt2 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt3 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt4 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt5 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt9 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt6 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt8 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt7 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt24 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt23 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt22 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt14 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt15 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt16 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt17 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt21 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt18 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt20 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt19 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents pbLanguage As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents txtLanguageId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txt13 As Melralin.Solutions.swWindowControls.swTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New Melralin.Solutions.swWindowControls.swTabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtLanguageId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt12 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt11 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt10 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt2 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt3 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt4 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt5 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt9 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt6 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt8 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt7 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt1 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel8 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel9 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel10 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel11 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel5 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel6 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel7 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel14 = New Melralin.Solutions.swWindowControls.swLabel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txt24 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt23 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt22 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt14 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt15 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt16 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt17 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt21 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt18 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt20 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt19 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.txt13 = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel12 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel13 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel15 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel16 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel17 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel18 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel19 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel20 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel21 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel23 = New Melralin.Solutions.swWindowControls.swLabel
        Me.SwLabel24 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pbLanguage = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbLanguage)
        Me.pnlStandard.Size = New System.Drawing.Size(80, 552)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbLanguage, 0)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(80, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(626, 552)
        Me.TabControl1.TabIndex = 74
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.txtLanguageId)
        Me.TabPage1.Controls.Add(Me.txt12)
        Me.TabPage1.Controls.Add(Me.txt11)
        Me.TabPage1.Controls.Add(Me.txt10)
        Me.TabPage1.Controls.Add(Me.txt2)
        Me.TabPage1.Controls.Add(Me.txt3)
        Me.TabPage1.Controls.Add(Me.txt4)
        Me.TabPage1.Controls.Add(Me.txt5)
        Me.TabPage1.Controls.Add(Me.txt9)
        Me.TabPage1.Controls.Add(Me.txt6)
        Me.TabPage1.Controls.Add(Me.txt8)
        Me.TabPage1.Controls.Add(Me.txt7)
        Me.TabPage1.Controls.Add(Me.txt1)
        Me.TabPage1.Controls.Add(Me.SwLabel8)
        Me.TabPage1.Controls.Add(Me.SwLabel9)
        Me.TabPage1.Controls.Add(Me.SwLabel10)
        Me.TabPage1.Controls.Add(Me.SwLabel11)
        Me.TabPage1.Controls.Add(Me.SwLabel4)
        Me.TabPage1.Controls.Add(Me.SwLabel5)
        Me.TabPage1.Controls.Add(Me.SwLabel6)
        Me.TabPage1.Controls.Add(Me.SwLabel7)
        Me.TabPage1.Controls.Add(Me.SwLabel2)
        Me.TabPage1.Controls.Add(Me.SwLabel3)
        Me.TabPage1.Controls.Add(Me.SwLabel1)
        Me.TabPage1.Controls.Add(Me.SwLabel14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(618, 521)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Page 1"
        '
        'txtLanguageId
        '
        Me.txtLanguageId.Location = New System.Drawing.Point(498, 494)
        Me.txtLanguageId.MaxLength = 14
        Me.txtLanguageId.Name = "txtLanguageId"
        Me.txtLanguageId.Size = New System.Drawing.Size(112, 24)
        Me.txtLanguageId.TabIndex = 54
        Me.txtLanguageId.Visible = False
        Me.txtLanguageId.Z_Val_FieldReference = Nothing
        Me.txtLanguageId.Z_Val_MaskEdit = ""
        Me.txtLanguageId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txtLanguageId.Z_Val_Required = False
        Me.txtLanguageId.Z_Val_ShowErrorIcon = False
        Me.txtLanguageId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txtLanguageId.Z_Val_ValidText = Nothing
        Me.txtLanguageId.ZColumnName = "language_id"
        Me.txtLanguageId.ZControlId = 0
        Me.txtLanguageId.ZDataType = "Number"
        Me.txtLanguageId.ZIsKey = True
        Me.txtLanguageId.ZNotesMiscKey = False
        Me.txtLanguageId.ZScreenPartId = 0
        Me.txtLanguageId.ZTableName = Nothing
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(40, 452)
        Me.txt12.MaxLength = 200
        Me.txt12.Multiline = True
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(568, 40)
        Me.txt12.TabIndex = 53
        Me.txt12.Z_Val_FieldReference = Nothing
        Me.txt12.Z_Val_MaskEdit = ""
        Me.txt12.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt12.Z_Val_Required = False
        Me.txt12.Z_Val_ShowErrorIcon = False
        Me.txt12.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt12.Z_Val_ValidText = Nothing
        Me.txt12.ZColumnName = "12"
        Me.txt12.ZControlId = 0
        Me.txt12.ZDataType = Nothing
        Me.txt12.ZIsKey = False
        Me.txt12.ZNotesMiscKey = False
        Me.txt12.ZScreenPartId = 0
        Me.txt12.ZTableName = Nothing
        '
        'txt11
        '
        Me.txt11.Location = New System.Drawing.Point(40, 412)
        Me.txt11.MaxLength = 200
        Me.txt11.Multiline = True
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(568, 40)
        Me.txt11.TabIndex = 52
        Me.txt11.Z_Val_FieldReference = Nothing
        Me.txt11.Z_Val_MaskEdit = ""
        Me.txt11.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt11.Z_Val_Required = False
        Me.txt11.Z_Val_ShowErrorIcon = False
        Me.txt11.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt11.Z_Val_ValidText = Nothing
        Me.txt11.ZColumnName = "11"
        Me.txt11.ZControlId = 0
        Me.txt11.ZDataType = Nothing
        Me.txt11.ZIsKey = False
        Me.txt11.ZNotesMiscKey = False
        Me.txt11.ZScreenPartId = 0
        Me.txt11.ZTableName = Nothing
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(40, 372)
        Me.txt10.MaxLength = 200
        Me.txt10.Multiline = True
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(568, 40)
        Me.txt10.TabIndex = 51
        Me.txt10.Z_Val_FieldReference = Nothing
        Me.txt10.Z_Val_MaskEdit = ""
        Me.txt10.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt10.Z_Val_Required = False
        Me.txt10.Z_Val_ShowErrorIcon = False
        Me.txt10.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt10.Z_Val_ValidText = Nothing
        Me.txt10.ZColumnName = "10"
        Me.txt10.ZControlId = 0
        Me.txt10.ZDataType = Nothing
        Me.txt10.ZIsKey = False
        Me.txt10.ZNotesMiscKey = False
        Me.txt10.ZScreenPartId = 0
        Me.txt10.ZTableName = Nothing
        '
        'txt2
        '
        Me.txt2.Location = New System.Drawing.Point(40, 52)
        Me.txt2.MaxLength = 200
        Me.txt2.Multiline = True
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(568, 40)
        Me.txt2.TabIndex = 50
        Me.txt2.Z_Val_FieldReference = Nothing
        Me.txt2.Z_Val_MaskEdit = ""
        Me.txt2.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt2.Z_Val_Required = False
        Me.txt2.Z_Val_ShowErrorIcon = False
        Me.txt2.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt2.Z_Val_ValidText = Nothing
        Me.txt2.ZColumnName = "2"
        Me.txt2.ZControlId = 0
        Me.txt2.ZDataType = Nothing
        Me.txt2.ZIsKey = False
        Me.txt2.ZNotesMiscKey = False
        Me.txt2.ZScreenPartId = 0
        Me.txt2.ZTableName = Nothing
        '
        'txt3
        '
        Me.txt3.Location = New System.Drawing.Point(40, 92)
        Me.txt3.MaxLength = 200
        Me.txt3.Multiline = True
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(568, 40)
        Me.txt3.TabIndex = 49
        Me.txt3.Z_Val_FieldReference = Nothing
        Me.txt3.Z_Val_MaskEdit = ""
        Me.txt3.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt3.Z_Val_Required = False
        Me.txt3.Z_Val_ShowErrorIcon = False
        Me.txt3.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt3.Z_Val_ValidText = Nothing
        Me.txt3.ZColumnName = "3"
        Me.txt3.ZControlId = 0
        Me.txt3.ZDataType = Nothing
        Me.txt3.ZIsKey = False
        Me.txt3.ZNotesMiscKey = False
        Me.txt3.ZScreenPartId = 0
        Me.txt3.ZTableName = Nothing
        '
        'txt4
        '
        Me.txt4.Location = New System.Drawing.Point(40, 132)
        Me.txt4.MaxLength = 200
        Me.txt4.Multiline = True
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(568, 40)
        Me.txt4.TabIndex = 48
        Me.txt4.Z_Val_FieldReference = Nothing
        Me.txt4.Z_Val_MaskEdit = ""
        Me.txt4.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt4.Z_Val_Required = False
        Me.txt4.Z_Val_ShowErrorIcon = False
        Me.txt4.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt4.Z_Val_ValidText = Nothing
        Me.txt4.ZColumnName = "4"
        Me.txt4.ZControlId = 0
        Me.txt4.ZDataType = Nothing
        Me.txt4.ZIsKey = False
        Me.txt4.ZNotesMiscKey = False
        Me.txt4.ZScreenPartId = 0
        Me.txt4.ZTableName = Nothing
        '
        'txt5
        '
        Me.txt5.Location = New System.Drawing.Point(40, 172)
        Me.txt5.MaxLength = 200
        Me.txt5.Multiline = True
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(568, 40)
        Me.txt5.TabIndex = 47
        Me.txt5.Z_Val_FieldReference = Nothing
        Me.txt5.Z_Val_MaskEdit = ""
        Me.txt5.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt5.Z_Val_Required = False
        Me.txt5.Z_Val_ShowErrorIcon = False
        Me.txt5.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt5.Z_Val_ValidText = Nothing
        Me.txt5.ZColumnName = "5"
        Me.txt5.ZControlId = 0
        Me.txt5.ZDataType = Nothing
        Me.txt5.ZIsKey = False
        Me.txt5.ZNotesMiscKey = False
        Me.txt5.ZScreenPartId = 0
        Me.txt5.ZTableName = Nothing
        '
        'txt9
        '
        Me.txt9.Location = New System.Drawing.Point(40, 332)
        Me.txt9.MaxLength = 200
        Me.txt9.Multiline = True
        Me.txt9.Name = "txt9"
        Me.txt9.Size = New System.Drawing.Size(568, 40)
        Me.txt9.TabIndex = 46
        Me.txt9.Z_Val_FieldReference = Nothing
        Me.txt9.Z_Val_MaskEdit = ""
        Me.txt9.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt9.Z_Val_Required = False
        Me.txt9.Z_Val_ShowErrorIcon = False
        Me.txt9.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt9.Z_Val_ValidText = Nothing
        Me.txt9.ZColumnName = "9"
        Me.txt9.ZControlId = 0
        Me.txt9.ZDataType = Nothing
        Me.txt9.ZIsKey = False
        Me.txt9.ZNotesMiscKey = False
        Me.txt9.ZScreenPartId = 0
        Me.txt9.ZTableName = Nothing
        '
        'txt6
        '
        Me.txt6.Location = New System.Drawing.Point(40, 212)
        Me.txt6.MaxLength = 200
        Me.txt6.Multiline = True
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(568, 40)
        Me.txt6.TabIndex = 45
        Me.txt6.Z_Val_FieldReference = Nothing
        Me.txt6.Z_Val_MaskEdit = ""
        Me.txt6.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt6.Z_Val_Required = False
        Me.txt6.Z_Val_ShowErrorIcon = False
        Me.txt6.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt6.Z_Val_ValidText = Nothing
        Me.txt6.ZColumnName = "6"
        Me.txt6.ZControlId = 0
        Me.txt6.ZDataType = Nothing
        Me.txt6.ZIsKey = False
        Me.txt6.ZNotesMiscKey = False
        Me.txt6.ZScreenPartId = 0
        Me.txt6.ZTableName = Nothing
        '
        'txt8
        '
        Me.txt8.Location = New System.Drawing.Point(40, 292)
        Me.txt8.MaxLength = 200
        Me.txt8.Multiline = True
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(568, 40)
        Me.txt8.TabIndex = 44
        Me.txt8.Z_Val_FieldReference = Nothing
        Me.txt8.Z_Val_MaskEdit = ""
        Me.txt8.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt8.Z_Val_Required = False
        Me.txt8.Z_Val_ShowErrorIcon = False
        Me.txt8.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt8.Z_Val_ValidText = Nothing
        Me.txt8.ZColumnName = "8"
        Me.txt8.ZControlId = 0
        Me.txt8.ZDataType = Nothing
        Me.txt8.ZIsKey = False
        Me.txt8.ZNotesMiscKey = False
        Me.txt8.ZScreenPartId = 0
        Me.txt8.ZTableName = Nothing
        '
        'txt7
        '
        Me.txt7.Location = New System.Drawing.Point(40, 252)
        Me.txt7.MaxLength = 200
        Me.txt7.Multiline = True
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(568, 40)
        Me.txt7.TabIndex = 43
        Me.txt7.Z_Val_FieldReference = Nothing
        Me.txt7.Z_Val_MaskEdit = ""
        Me.txt7.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt7.Z_Val_Required = False
        Me.txt7.Z_Val_ShowErrorIcon = False
        Me.txt7.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt7.Z_Val_ValidText = Nothing
        Me.txt7.ZColumnName = "7"
        Me.txt7.ZControlId = 0
        Me.txt7.ZDataType = Nothing
        Me.txt7.ZIsKey = False
        Me.txt7.ZNotesMiscKey = False
        Me.txt7.ZScreenPartId = 0
        Me.txt7.ZTableName = Nothing
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(40, 12)
        Me.txt1.MaxLength = 200
        Me.txt1.Multiline = True
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(568, 40)
        Me.txt1.TabIndex = 42
        Me.txt1.Z_Val_FieldReference = Nothing
        Me.txt1.Z_Val_MaskEdit = ""
        Me.txt1.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt1.Z_Val_Required = False
        Me.txt1.Z_Val_ShowErrorIcon = False
        Me.txt1.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt1.Z_Val_ValidText = Nothing
        Me.txt1.ZColumnName = "1"
        Me.txt1.ZControlId = 0
        Me.txt1.ZDataType = Nothing
        Me.txt1.ZIsKey = False
        Me.txt1.ZNotesMiscKey = False
        Me.txt1.ZScreenPartId = 0
        Me.txt1.ZTableName = Nothing
        '
        'SwLabel8
        '
        Me.SwLabel8.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel8.Location = New System.Drawing.Point(8, 456)
        Me.SwLabel8.Name = "SwLabel8"
        Me.SwLabel8.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel8.TabIndex = 39
        Me.SwLabel8.Text = "12."
        Me.SwLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel8.ZControlId = 0
        '
        'SwLabel9
        '
        Me.SwLabel9.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel9.Location = New System.Drawing.Point(8, 416)
        Me.SwLabel9.Name = "SwLabel9"
        Me.SwLabel9.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel9.TabIndex = 38
        Me.SwLabel9.Text = "11."
        Me.SwLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel9.ZControlId = 0
        '
        'SwLabel10
        '
        Me.SwLabel10.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel10.Location = New System.Drawing.Point(8, 376)
        Me.SwLabel10.Name = "SwLabel10"
        Me.SwLabel10.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel10.TabIndex = 37
        Me.SwLabel10.Text = "10."
        Me.SwLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel10.ZControlId = 0
        '
        'SwLabel11
        '
        Me.SwLabel11.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel11.Location = New System.Drawing.Point(8, 336)
        Me.SwLabel11.Name = "SwLabel11"
        Me.SwLabel11.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel11.TabIndex = 36
        Me.SwLabel11.Text = "9."
        Me.SwLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel11.ZControlId = 0
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(8, 296)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel4.TabIndex = 35
        Me.SwLabel4.Text = "8."
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel4.ZControlId = 0
        '
        'SwLabel5
        '
        Me.SwLabel5.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel5.Location = New System.Drawing.Point(8, 256)
        Me.SwLabel5.Name = "SwLabel5"
        Me.SwLabel5.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel5.TabIndex = 34
        Me.SwLabel5.Text = "7."
        Me.SwLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel5.ZControlId = 0
        '
        'SwLabel6
        '
        Me.SwLabel6.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel6.Location = New System.Drawing.Point(8, 216)
        Me.SwLabel6.Name = "SwLabel6"
        Me.SwLabel6.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel6.TabIndex = 33
        Me.SwLabel6.Text = "6."
        Me.SwLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel6.ZControlId = 0
        '
        'SwLabel7
        '
        Me.SwLabel7.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel7.Location = New System.Drawing.Point(8, 176)
        Me.SwLabel7.Name = "SwLabel7"
        Me.SwLabel7.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel7.TabIndex = 32
        Me.SwLabel7.Text = "5."
        Me.SwLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel7.ZControlId = 0
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(8, 136)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel2.TabIndex = 31
        Me.SwLabel2.Text = "4."
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(8, 96)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel3.TabIndex = 30
        Me.SwLabel3.Text = "3."
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel3.ZControlId = 0
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(8, 56)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel1.TabIndex = 29
        Me.SwLabel1.Text = "2."
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'SwLabel14
        '
        Me.SwLabel14.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel14.Location = New System.Drawing.Point(8, 16)
        Me.SwLabel14.Name = "SwLabel14"
        Me.SwLabel14.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel14.TabIndex = 28
        Me.SwLabel14.Text = "1."
        Me.SwLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel14.ZControlId = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.txt24)
        Me.TabPage2.Controls.Add(Me.txt23)
        Me.TabPage2.Controls.Add(Me.txt22)
        Me.TabPage2.Controls.Add(Me.txt14)
        Me.TabPage2.Controls.Add(Me.txt15)
        Me.TabPage2.Controls.Add(Me.txt16)
        Me.TabPage2.Controls.Add(Me.txt17)
        Me.TabPage2.Controls.Add(Me.txt21)
        Me.TabPage2.Controls.Add(Me.txt18)
        Me.TabPage2.Controls.Add(Me.txt20)
        Me.TabPage2.Controls.Add(Me.txt19)
        Me.TabPage2.Controls.Add(Me.txt13)
        Me.TabPage2.Controls.Add(Me.SwLabel12)
        Me.TabPage2.Controls.Add(Me.SwLabel13)
        Me.TabPage2.Controls.Add(Me.SwLabel15)
        Me.TabPage2.Controls.Add(Me.SwLabel16)
        Me.TabPage2.Controls.Add(Me.SwLabel17)
        Me.TabPage2.Controls.Add(Me.SwLabel18)
        Me.TabPage2.Controls.Add(Me.SwLabel19)
        Me.TabPage2.Controls.Add(Me.SwLabel20)
        Me.TabPage2.Controls.Add(Me.SwLabel21)
        Me.TabPage2.Controls.Add(Me.SwLabel22)
        Me.TabPage2.Controls.Add(Me.SwLabel23)
        Me.TabPage2.Controls.Add(Me.SwLabel24)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(618, 521)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Page 2"
        Me.TabPage2.Visible = False
        '
        'txt24
        '
        Me.txt24.Location = New System.Drawing.Point(40, 452)
        Me.txt24.MaxLength = 200
        Me.txt24.Multiline = True
        Me.txt24.Name = "txt24"
        Me.txt24.Size = New System.Drawing.Size(568, 40)
        Me.txt24.TabIndex = 75
        Me.txt24.Z_Val_FieldReference = Nothing
        Me.txt24.Z_Val_MaskEdit = ""
        Me.txt24.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt24.Z_Val_Required = False
        Me.txt24.Z_Val_ShowErrorIcon = False
        Me.txt24.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt24.Z_Val_ValidText = Nothing
        Me.txt24.ZColumnName = "24"
        Me.txt24.ZControlId = 0
        Me.txt24.ZDataType = Nothing
        Me.txt24.ZIsKey = False
        Me.txt24.ZNotesMiscKey = False
        Me.txt24.ZScreenPartId = 0
        Me.txt24.ZTableName = Nothing
        '
        'txt23
        '
        Me.txt23.Location = New System.Drawing.Point(40, 412)
        Me.txt23.MaxLength = 200
        Me.txt23.Multiline = True
        Me.txt23.Name = "txt23"
        Me.txt23.Size = New System.Drawing.Size(568, 40)
        Me.txt23.TabIndex = 74
        Me.txt23.Z_Val_FieldReference = Nothing
        Me.txt23.Z_Val_MaskEdit = ""
        Me.txt23.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt23.Z_Val_Required = False
        Me.txt23.Z_Val_ShowErrorIcon = False
        Me.txt23.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt23.Z_Val_ValidText = Nothing
        Me.txt23.ZColumnName = "23"
        Me.txt23.ZControlId = 0
        Me.txt23.ZDataType = Nothing
        Me.txt23.ZIsKey = False
        Me.txt23.ZNotesMiscKey = False
        Me.txt23.ZScreenPartId = 0
        Me.txt23.ZTableName = Nothing
        '
        'txt22
        '
        Me.txt22.Location = New System.Drawing.Point(40, 372)
        Me.txt22.MaxLength = 200
        Me.txt22.Multiline = True
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(568, 40)
        Me.txt22.TabIndex = 73
        Me.txt22.Z_Val_FieldReference = Nothing
        Me.txt22.Z_Val_MaskEdit = ""
        Me.txt22.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt22.Z_Val_Required = False
        Me.txt22.Z_Val_ShowErrorIcon = False
        Me.txt22.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt22.Z_Val_ValidText = Nothing
        Me.txt22.ZColumnName = "22"
        Me.txt22.ZControlId = 0
        Me.txt22.ZDataType = Nothing
        Me.txt22.ZIsKey = False
        Me.txt22.ZNotesMiscKey = False
        Me.txt22.ZScreenPartId = 0
        Me.txt22.ZTableName = Nothing
        '
        'txt14
        '
        Me.txt14.Location = New System.Drawing.Point(40, 52)
        Me.txt14.MaxLength = 200
        Me.txt14.Multiline = True
        Me.txt14.Name = "txt14"
        Me.txt14.Size = New System.Drawing.Size(568, 40)
        Me.txt14.TabIndex = 72
        Me.txt14.Z_Val_FieldReference = Nothing
        Me.txt14.Z_Val_MaskEdit = ""
        Me.txt14.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt14.Z_Val_Required = False
        Me.txt14.Z_Val_ShowErrorIcon = False
        Me.txt14.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt14.Z_Val_ValidText = Nothing
        Me.txt14.ZColumnName = "14"
        Me.txt14.ZControlId = 0
        Me.txt14.ZDataType = Nothing
        Me.txt14.ZIsKey = False
        Me.txt14.ZNotesMiscKey = False
        Me.txt14.ZScreenPartId = 0
        Me.txt14.ZTableName = Nothing
        '
        'txt15
        '
        Me.txt15.Location = New System.Drawing.Point(40, 92)
        Me.txt15.MaxLength = 200
        Me.txt15.Multiline = True
        Me.txt15.Name = "txt15"
        Me.txt15.Size = New System.Drawing.Size(568, 40)
        Me.txt15.TabIndex = 71
        Me.txt15.Z_Val_FieldReference = Nothing
        Me.txt15.Z_Val_MaskEdit = ""
        Me.txt15.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt15.Z_Val_Required = False
        Me.txt15.Z_Val_ShowErrorIcon = False
        Me.txt15.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt15.Z_Val_ValidText = Nothing
        Me.txt15.ZColumnName = "15"
        Me.txt15.ZControlId = 0
        Me.txt15.ZDataType = Nothing
        Me.txt15.ZIsKey = False
        Me.txt15.ZNotesMiscKey = False
        Me.txt15.ZScreenPartId = 0
        Me.txt15.ZTableName = Nothing
        '
        'txt16
        '
        Me.txt16.Location = New System.Drawing.Point(40, 132)
        Me.txt16.MaxLength = 200
        Me.txt16.Multiline = True
        Me.txt16.Name = "txt16"
        Me.txt16.Size = New System.Drawing.Size(568, 40)
        Me.txt16.TabIndex = 70
        Me.txt16.Z_Val_FieldReference = Nothing
        Me.txt16.Z_Val_MaskEdit = ""
        Me.txt16.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt16.Z_Val_Required = False
        Me.txt16.Z_Val_ShowErrorIcon = False
        Me.txt16.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt16.Z_Val_ValidText = Nothing
        Me.txt16.ZColumnName = "16"
        Me.txt16.ZControlId = 0
        Me.txt16.ZDataType = Nothing
        Me.txt16.ZIsKey = False
        Me.txt16.ZNotesMiscKey = False
        Me.txt16.ZScreenPartId = 0
        Me.txt16.ZTableName = Nothing
        '
        'txt17
        '
        Me.txt17.Location = New System.Drawing.Point(40, 172)
        Me.txt17.MaxLength = 200
        Me.txt17.Multiline = True
        Me.txt17.Name = "txt17"
        Me.txt17.Size = New System.Drawing.Size(568, 40)
        Me.txt17.TabIndex = 69
        Me.txt17.Z_Val_FieldReference = Nothing
        Me.txt17.Z_Val_MaskEdit = ""
        Me.txt17.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt17.Z_Val_Required = False
        Me.txt17.Z_Val_ShowErrorIcon = False
        Me.txt17.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt17.Z_Val_ValidText = Nothing
        Me.txt17.ZColumnName = "17"
        Me.txt17.ZControlId = 0
        Me.txt17.ZDataType = Nothing
        Me.txt17.ZIsKey = False
        Me.txt17.ZNotesMiscKey = False
        Me.txt17.ZScreenPartId = 0
        Me.txt17.ZTableName = Nothing
        '
        'txt21
        '
        Me.txt21.Location = New System.Drawing.Point(40, 332)
        Me.txt21.MaxLength = 200
        Me.txt21.Multiline = True
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(568, 40)
        Me.txt21.TabIndex = 68
        Me.txt21.Z_Val_FieldReference = Nothing
        Me.txt21.Z_Val_MaskEdit = ""
        Me.txt21.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt21.Z_Val_Required = False
        Me.txt21.Z_Val_ShowErrorIcon = False
        Me.txt21.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt21.Z_Val_ValidText = Nothing
        Me.txt21.ZColumnName = "21"
        Me.txt21.ZControlId = 0
        Me.txt21.ZDataType = Nothing
        Me.txt21.ZIsKey = False
        Me.txt21.ZNotesMiscKey = False
        Me.txt21.ZScreenPartId = 0
        Me.txt21.ZTableName = Nothing
        '
        'txt18
        '
        Me.txt18.Location = New System.Drawing.Point(40, 212)
        Me.txt18.MaxLength = 200
        Me.txt18.Multiline = True
        Me.txt18.Name = "txt18"
        Me.txt18.Size = New System.Drawing.Size(568, 40)
        Me.txt18.TabIndex = 67
        Me.txt18.Z_Val_FieldReference = Nothing
        Me.txt18.Z_Val_MaskEdit = ""
        Me.txt18.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt18.Z_Val_Required = False
        Me.txt18.Z_Val_ShowErrorIcon = False
        Me.txt18.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt18.Z_Val_ValidText = Nothing
        Me.txt18.ZColumnName = "18"
        Me.txt18.ZControlId = 0
        Me.txt18.ZDataType = Nothing
        Me.txt18.ZIsKey = False
        Me.txt18.ZNotesMiscKey = False
        Me.txt18.ZScreenPartId = 0
        Me.txt18.ZTableName = Nothing
        '
        'txt20
        '
        Me.txt20.Location = New System.Drawing.Point(40, 292)
        Me.txt20.MaxLength = 200
        Me.txt20.Multiline = True
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(568, 40)
        Me.txt20.TabIndex = 66
        Me.txt20.Z_Val_FieldReference = Nothing
        Me.txt20.Z_Val_MaskEdit = ""
        Me.txt20.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt20.Z_Val_Required = False
        Me.txt20.Z_Val_ShowErrorIcon = False
        Me.txt20.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt20.Z_Val_ValidText = Nothing
        Me.txt20.ZColumnName = "20"
        Me.txt20.ZControlId = 0
        Me.txt20.ZDataType = Nothing
        Me.txt20.ZIsKey = False
        Me.txt20.ZNotesMiscKey = False
        Me.txt20.ZScreenPartId = 0
        Me.txt20.ZTableName = Nothing
        '
        'txt19
        '
        Me.txt19.Location = New System.Drawing.Point(40, 252)
        Me.txt19.MaxLength = 200
        Me.txt19.Multiline = True
        Me.txt19.Name = "txt19"
        Me.txt19.Size = New System.Drawing.Size(568, 40)
        Me.txt19.TabIndex = 65
        Me.txt19.Z_Val_FieldReference = Nothing
        Me.txt19.Z_Val_MaskEdit = ""
        Me.txt19.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt19.Z_Val_Required = False
        Me.txt19.Z_Val_ShowErrorIcon = False
        Me.txt19.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt19.Z_Val_ValidText = Nothing
        Me.txt19.ZColumnName = "19"
        Me.txt19.ZControlId = 0
        Me.txt19.ZDataType = Nothing
        Me.txt19.ZIsKey = False
        Me.txt19.ZNotesMiscKey = False
        Me.txt19.ZScreenPartId = 0
        Me.txt19.ZTableName = Nothing
        '
        'txt13
        '
        Me.txt13.Location = New System.Drawing.Point(40, 12)
        Me.txt13.MaxLength = 200
        Me.txt13.Multiline = True
        Me.txt13.Name = "txt13"
        Me.txt13.Size = New System.Drawing.Size(568, 40)
        Me.txt13.TabIndex = 64
        Me.txt13.Z_Val_FieldReference = Nothing
        Me.txt13.Z_Val_MaskEdit = ""
        Me.txt13.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.Default
        Me.txt13.Z_Val_Required = False
        Me.txt13.Z_Val_ShowErrorIcon = False
        Me.txt13.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.NONE
        Me.txt13.Z_Val_ValidText = Nothing
        Me.txt13.ZColumnName = "13"
        Me.txt13.ZControlId = 0
        Me.txt13.ZDataType = Nothing
        Me.txt13.ZIsKey = False
        Me.txt13.ZNotesMiscKey = False
        Me.txt13.ZScreenPartId = 0
        Me.txt13.ZTableName = Nothing
        '
        'SwLabel12
        '
        Me.SwLabel12.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel12.Location = New System.Drawing.Point(8, 456)
        Me.SwLabel12.Name = "SwLabel12"
        Me.SwLabel12.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel12.TabIndex = 63
        Me.SwLabel12.Text = "24."
        Me.SwLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel12.ZControlId = 0
        '
        'SwLabel13
        '
        Me.SwLabel13.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel13.Location = New System.Drawing.Point(8, 416)
        Me.SwLabel13.Name = "SwLabel13"
        Me.SwLabel13.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel13.TabIndex = 62
        Me.SwLabel13.Text = "23."
        Me.SwLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel13.ZControlId = 0
        '
        'SwLabel15
        '
        Me.SwLabel15.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel15.Location = New System.Drawing.Point(8, 376)
        Me.SwLabel15.Name = "SwLabel15"
        Me.SwLabel15.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel15.TabIndex = 61
        Me.SwLabel15.Text = "22."
        Me.SwLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel15.ZControlId = 0
        '
        'SwLabel16
        '
        Me.SwLabel16.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel16.Location = New System.Drawing.Point(8, 336)
        Me.SwLabel16.Name = "SwLabel16"
        Me.SwLabel16.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel16.TabIndex = 60
        Me.SwLabel16.Text = "21."
        Me.SwLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel16.ZControlId = 0
        '
        'SwLabel17
        '
        Me.SwLabel17.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel17.Location = New System.Drawing.Point(8, 296)
        Me.SwLabel17.Name = "SwLabel17"
        Me.SwLabel17.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel17.TabIndex = 59
        Me.SwLabel17.Text = "20."
        Me.SwLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel17.ZControlId = 0
        '
        'SwLabel18
        '
        Me.SwLabel18.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel18.Location = New System.Drawing.Point(8, 256)
        Me.SwLabel18.Name = "SwLabel18"
        Me.SwLabel18.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel18.TabIndex = 58
        Me.SwLabel18.Text = "19."
        Me.SwLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel18.ZControlId = 0
        '
        'SwLabel19
        '
        Me.SwLabel19.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel19.Location = New System.Drawing.Point(8, 216)
        Me.SwLabel19.Name = "SwLabel19"
        Me.SwLabel19.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel19.TabIndex = 57
        Me.SwLabel19.Text = "18."
        Me.SwLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel19.ZControlId = 0
        '
        'SwLabel20
        '
        Me.SwLabel20.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel20.Location = New System.Drawing.Point(8, 176)
        Me.SwLabel20.Name = "SwLabel20"
        Me.SwLabel20.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel20.TabIndex = 56
        Me.SwLabel20.Text = "17."
        Me.SwLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel20.ZControlId = 0
        '
        'SwLabel21
        '
        Me.SwLabel21.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel21.Location = New System.Drawing.Point(8, 136)
        Me.SwLabel21.Name = "SwLabel21"
        Me.SwLabel21.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel21.TabIndex = 55
        Me.SwLabel21.Text = "16."
        Me.SwLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel21.ZControlId = 0
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Location = New System.Drawing.Point(8, 96)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel22.TabIndex = 54
        Me.SwLabel22.Text = "15."
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel22.ZControlId = 0
        '
        'SwLabel23
        '
        Me.SwLabel23.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel23.Location = New System.Drawing.Point(8, 56)
        Me.SwLabel23.Name = "SwLabel23"
        Me.SwLabel23.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel23.TabIndex = 53
        Me.SwLabel23.Text = "14."
        Me.SwLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel23.ZControlId = 0
        '
        'SwLabel24
        '
        Me.SwLabel24.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel24.Location = New System.Drawing.Point(8, 16)
        Me.SwLabel24.Name = "SwLabel24"
        Me.SwLabel24.Size = New System.Drawing.Size(32, 32)
        Me.SwLabel24.TabIndex = 52
        Me.SwLabel24.Text = "13."
        Me.SwLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel24.ZControlId = 0
        '
        'pbLanguage
        '
        Me.pbLanguage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbLanguage.Location = New System.Drawing.Point(8, 455)
        Me.pbLanguage.Name = "pbLanguage"
        Me.pbLanguage.Size = New System.Drawing.Size(64, 64)
        Me.pbLanguage.TabIndex = 6
        Me.pbLanguage.Text = "Lang"
        Me.pbLanguage.Visible = False
        Me.pbLanguage.ZControlId = 0
        '
        'RolandMorrisEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(706, 552)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "RolandMorrisEdit"
        Me.Text = "Roland Morris Edit"
        Me.ZScreenId = 531
        Me.ZTableName = ""
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
