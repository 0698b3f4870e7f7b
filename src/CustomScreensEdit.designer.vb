<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomScreensEdit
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

    Friend WithEvents SwCheckBoxCustom1 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom24 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom25 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom26 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom27 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom28 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom29 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom30 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom31 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom32 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom33 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom34 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom35 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom36 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom37 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom38 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom39 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom42 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom43 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom44 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom45 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom46 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom47 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom48 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom2 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom3 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom4 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom5 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom6 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom7 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom8 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom9 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom10 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom11 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom12 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom13 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom14 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom15 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom16 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom17 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom18 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom19 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom20 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom21 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom22 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom23 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom40 As melralin.solutions.swWindowControls.swCheckBoxCustom
    Friend WithEvents SwCheckBoxCustom41 As melralin.solutions.swWindowControls.swCheckBoxCustom
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SwCheckBoxCustom1 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom24 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom25 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom26 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom27 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom28 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom29 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom30 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom31 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom32 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom33 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom34 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom35 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom36 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom37 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom38 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom39 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom42 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom43 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom44 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom45 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom46 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom47 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom48 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom2 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom3 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom4 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom5 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom6 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom7 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom8 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom9 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom10 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom11 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom12 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom13 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom14 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom15 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom16 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom17 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom18 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom19 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom20 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom21 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom22 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom23 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom40 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.SwCheckBoxCustom41 = New melralin.solutions.swWindowControls.swCheckBoxCustom
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swButtonClose
        '
        Me.swButtonClose.Location = New System.Drawing.Point(11, 115)
        Me.swButtonClose.Name = "swButtonClose"
        Me.swButtonClose.Size = New System.Drawing.Size(90, 94)
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(112, 588)
        '
        'SwCheckBoxCustom1
        '
        Me.SwCheckBoxCustom1.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom1.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom1.Location = New System.Drawing.Point(512, 108)
        Me.SwCheckBoxCustom1.Name = "SwCheckBoxCustom1"
        Me.SwCheckBoxCustom1.TabIndex = 202
        Me.SwCheckBoxCustom1.ZCheckedColor = 0
        Me.SwCheckBoxCustom1.ZColumnName = ""
        Me.SwCheckBoxCustom1.ZControlId = 0
        Me.SwCheckBoxCustom1.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom1.ZIsKey = False
        Me.SwCheckBoxCustom1.ZSaveValue = Nothing
        Me.SwCheckBoxCustom1.ZTableName = Nothing
        '
        'SwCheckBoxCustom24
        '
        Me.SwCheckBoxCustom24.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom24.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom24.Location = New System.Drawing.Point(776, 516)
        Me.SwCheckBoxCustom24.Name = "SwCheckBoxCustom24"
        Me.SwCheckBoxCustom24.TabIndex = 201
        Me.SwCheckBoxCustom24.ZCheckedColor = 0
        Me.SwCheckBoxCustom24.ZColumnName = ""
        Me.SwCheckBoxCustom24.ZControlId = 0
        Me.SwCheckBoxCustom24.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom24.ZIsKey = False
        Me.SwCheckBoxCustom24.ZSaveValue = Nothing
        Me.SwCheckBoxCustom24.ZTableName = Nothing
        '
        'SwCheckBoxCustom25
        '
        Me.SwCheckBoxCustom25.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom25.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom25.Location = New System.Drawing.Point(776, 448)
        Me.SwCheckBoxCustom25.Name = "SwCheckBoxCustom25"
        Me.SwCheckBoxCustom25.TabIndex = 200
        Me.SwCheckBoxCustom25.ZCheckedColor = 0
        Me.SwCheckBoxCustom25.ZColumnName = ""
        Me.SwCheckBoxCustom25.ZControlId = 0
        Me.SwCheckBoxCustom25.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom25.ZIsKey = False
        Me.SwCheckBoxCustom25.ZSaveValue = Nothing
        Me.SwCheckBoxCustom25.ZTableName = Nothing
        '
        'SwCheckBoxCustom26
        '
        Me.SwCheckBoxCustom26.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom26.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom26.Location = New System.Drawing.Point(776, 380)
        Me.SwCheckBoxCustom26.Name = "SwCheckBoxCustom26"
        Me.SwCheckBoxCustom26.TabIndex = 199
        Me.SwCheckBoxCustom26.ZCheckedColor = 0
        Me.SwCheckBoxCustom26.ZColumnName = ""
        Me.SwCheckBoxCustom26.ZControlId = 0
        Me.SwCheckBoxCustom26.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom26.ZIsKey = False
        Me.SwCheckBoxCustom26.ZSaveValue = Nothing
        Me.SwCheckBoxCustom26.ZTableName = Nothing
        '
        'SwCheckBoxCustom27
        '
        Me.SwCheckBoxCustom27.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom27.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom27.Location = New System.Drawing.Point(776, 176)
        Me.SwCheckBoxCustom27.Name = "SwCheckBoxCustom27"
        Me.SwCheckBoxCustom27.TabIndex = 198
        Me.SwCheckBoxCustom27.ZCheckedColor = 0
        Me.SwCheckBoxCustom27.ZColumnName = ""
        Me.SwCheckBoxCustom27.ZControlId = 0
        Me.SwCheckBoxCustom27.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom27.ZIsKey = False
        Me.SwCheckBoxCustom27.ZSaveValue = Nothing
        Me.SwCheckBoxCustom27.ZTableName = Nothing
        '
        'SwCheckBoxCustom28
        '
        Me.SwCheckBoxCustom28.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom28.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom28.Location = New System.Drawing.Point(776, 244)
        Me.SwCheckBoxCustom28.Name = "SwCheckBoxCustom28"
        Me.SwCheckBoxCustom28.TabIndex = 197
        Me.SwCheckBoxCustom28.ZCheckedColor = 0
        Me.SwCheckBoxCustom28.ZColumnName = ""
        Me.SwCheckBoxCustom28.ZControlId = 0
        Me.SwCheckBoxCustom28.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom28.ZIsKey = False
        Me.SwCheckBoxCustom28.ZSaveValue = Nothing
        Me.SwCheckBoxCustom28.ZTableName = Nothing
        '
        'SwCheckBoxCustom29
        '
        Me.SwCheckBoxCustom29.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom29.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom29.Location = New System.Drawing.Point(776, 312)
        Me.SwCheckBoxCustom29.Name = "SwCheckBoxCustom29"
        Me.SwCheckBoxCustom29.TabIndex = 196
        Me.SwCheckBoxCustom29.ZCheckedColor = 0
        Me.SwCheckBoxCustom29.ZColumnName = ""
        Me.SwCheckBoxCustom29.ZControlId = 0
        Me.SwCheckBoxCustom29.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom29.ZIsKey = False
        Me.SwCheckBoxCustom29.ZSaveValue = Nothing
        Me.SwCheckBoxCustom29.ZTableName = Nothing
        '
        'SwCheckBoxCustom30
        '
        Me.SwCheckBoxCustom30.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom30.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom30.Location = New System.Drawing.Point(776, 108)
        Me.SwCheckBoxCustom30.Name = "SwCheckBoxCustom30"
        Me.SwCheckBoxCustom30.TabIndex = 195
        Me.SwCheckBoxCustom30.ZCheckedColor = 0
        Me.SwCheckBoxCustom30.ZColumnName = ""
        Me.SwCheckBoxCustom30.ZControlId = 0
        Me.SwCheckBoxCustom30.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom30.ZIsKey = False
        Me.SwCheckBoxCustom30.ZSaveValue = Nothing
        Me.SwCheckBoxCustom30.ZTableName = Nothing
        '
        'SwCheckBoxCustom31
        '
        Me.SwCheckBoxCustom31.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom31.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom31.Location = New System.Drawing.Point(776, 40)
        Me.SwCheckBoxCustom31.Name = "SwCheckBoxCustom31"
        Me.SwCheckBoxCustom31.TabIndex = 194
        Me.SwCheckBoxCustom31.ZCheckedColor = 0
        Me.SwCheckBoxCustom31.ZColumnName = ""
        Me.SwCheckBoxCustom31.ZControlId = 0
        Me.SwCheckBoxCustom31.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom31.ZIsKey = False
        Me.SwCheckBoxCustom31.ZSaveValue = Nothing
        Me.SwCheckBoxCustom31.ZTableName = Nothing
        '
        'SwCheckBoxCustom32
        '
        Me.SwCheckBoxCustom32.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom32.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom32.Location = New System.Drawing.Point(644, 516)
        Me.SwCheckBoxCustom32.Name = "SwCheckBoxCustom32"
        Me.SwCheckBoxCustom32.TabIndex = 193
        Me.SwCheckBoxCustom32.ZCheckedColor = 0
        Me.SwCheckBoxCustom32.ZColumnName = ""
        Me.SwCheckBoxCustom32.ZControlId = 0
        Me.SwCheckBoxCustom32.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom32.ZIsKey = False
        Me.SwCheckBoxCustom32.ZSaveValue = Nothing
        Me.SwCheckBoxCustom32.ZTableName = Nothing
        '
        'SwCheckBoxCustom33
        '
        Me.SwCheckBoxCustom33.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom33.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom33.Location = New System.Drawing.Point(644, 448)
        Me.SwCheckBoxCustom33.Name = "SwCheckBoxCustom33"
        Me.SwCheckBoxCustom33.TabIndex = 192
        Me.SwCheckBoxCustom33.ZCheckedColor = 0
        Me.SwCheckBoxCustom33.ZColumnName = ""
        Me.SwCheckBoxCustom33.ZControlId = 0
        Me.SwCheckBoxCustom33.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom33.ZIsKey = False
        Me.SwCheckBoxCustom33.ZSaveValue = Nothing
        Me.SwCheckBoxCustom33.ZTableName = Nothing
        '
        'SwCheckBoxCustom34
        '
        Me.SwCheckBoxCustom34.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom34.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom34.Location = New System.Drawing.Point(644, 380)
        Me.SwCheckBoxCustom34.Name = "SwCheckBoxCustom34"
        Me.SwCheckBoxCustom34.TabIndex = 191
        Me.SwCheckBoxCustom34.ZCheckedColor = 0
        Me.SwCheckBoxCustom34.ZColumnName = ""
        Me.SwCheckBoxCustom34.ZControlId = 0
        Me.SwCheckBoxCustom34.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom34.ZIsKey = False
        Me.SwCheckBoxCustom34.ZSaveValue = Nothing
        Me.SwCheckBoxCustom34.ZTableName = Nothing
        '
        'SwCheckBoxCustom35
        '
        Me.SwCheckBoxCustom35.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom35.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom35.Location = New System.Drawing.Point(644, 176)
        Me.SwCheckBoxCustom35.Name = "SwCheckBoxCustom35"
        Me.SwCheckBoxCustom35.TabIndex = 190
        Me.SwCheckBoxCustom35.ZCheckedColor = 0
        Me.SwCheckBoxCustom35.ZColumnName = ""
        Me.SwCheckBoxCustom35.ZControlId = 0
        Me.SwCheckBoxCustom35.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom35.ZIsKey = False
        Me.SwCheckBoxCustom35.ZSaveValue = Nothing
        Me.SwCheckBoxCustom35.ZTableName = Nothing
        '
        'SwCheckBoxCustom36
        '
        Me.SwCheckBoxCustom36.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom36.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom36.Location = New System.Drawing.Point(644, 244)
        Me.SwCheckBoxCustom36.Name = "SwCheckBoxCustom36"
        Me.SwCheckBoxCustom36.TabIndex = 189
        Me.SwCheckBoxCustom36.ZCheckedColor = 0
        Me.SwCheckBoxCustom36.ZColumnName = ""
        Me.SwCheckBoxCustom36.ZControlId = 0
        Me.SwCheckBoxCustom36.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom36.ZIsKey = False
        Me.SwCheckBoxCustom36.ZSaveValue = Nothing
        Me.SwCheckBoxCustom36.ZTableName = Nothing
        '
        'SwCheckBoxCustom37
        '
        Me.SwCheckBoxCustom37.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom37.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom37.Location = New System.Drawing.Point(644, 312)
        Me.SwCheckBoxCustom37.Name = "SwCheckBoxCustom37"
        Me.SwCheckBoxCustom37.TabIndex = 188
        Me.SwCheckBoxCustom37.ZCheckedColor = 0
        Me.SwCheckBoxCustom37.ZColumnName = ""
        Me.SwCheckBoxCustom37.ZControlId = 0
        Me.SwCheckBoxCustom37.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom37.ZIsKey = False
        Me.SwCheckBoxCustom37.ZSaveValue = Nothing
        Me.SwCheckBoxCustom37.ZTableName = Nothing
        '
        'SwCheckBoxCustom38
        '
        Me.SwCheckBoxCustom38.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom38.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom38.Location = New System.Drawing.Point(644, 108)
        Me.SwCheckBoxCustom38.Name = "SwCheckBoxCustom38"
        Me.SwCheckBoxCustom38.TabIndex = 187
        Me.SwCheckBoxCustom38.ZCheckedColor = 0
        Me.SwCheckBoxCustom38.ZColumnName = ""
        Me.SwCheckBoxCustom38.ZControlId = 0
        Me.SwCheckBoxCustom38.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom38.ZIsKey = False
        Me.SwCheckBoxCustom38.ZSaveValue = Nothing
        Me.SwCheckBoxCustom38.ZTableName = Nothing
        '
        'SwCheckBoxCustom39
        '
        Me.SwCheckBoxCustom39.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom39.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom39.Location = New System.Drawing.Point(644, 40)
        Me.SwCheckBoxCustom39.Name = "SwCheckBoxCustom39"
        Me.SwCheckBoxCustom39.TabIndex = 186
        Me.SwCheckBoxCustom39.ZCheckedColor = 0
        Me.SwCheckBoxCustom39.ZColumnName = ""
        Me.SwCheckBoxCustom39.ZControlId = 0
        Me.SwCheckBoxCustom39.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom39.ZIsKey = False
        Me.SwCheckBoxCustom39.ZSaveValue = Nothing
        Me.SwCheckBoxCustom39.ZTableName = Nothing
        '
        'SwCheckBoxCustom42
        '
        Me.SwCheckBoxCustom42.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom42.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom42.Location = New System.Drawing.Point(512, 40)
        Me.SwCheckBoxCustom42.Name = "SwCheckBoxCustom42"
        Me.SwCheckBoxCustom42.TabIndex = 179
        Me.SwCheckBoxCustom42.ZCheckedColor = 0
        Me.SwCheckBoxCustom42.ZColumnName = ""
        Me.SwCheckBoxCustom42.ZControlId = 0
        Me.SwCheckBoxCustom42.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom42.ZIsKey = False
        Me.SwCheckBoxCustom42.ZSaveValue = Nothing
        Me.SwCheckBoxCustom42.ZTableName = Nothing
        '
        'SwCheckBoxCustom43
        '
        Me.SwCheckBoxCustom43.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom43.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom43.Location = New System.Drawing.Point(512, 516)
        Me.SwCheckBoxCustom43.Name = "SwCheckBoxCustom43"
        Me.SwCheckBoxCustom43.TabIndex = 185
        Me.SwCheckBoxCustom43.ZCheckedColor = 0
        Me.SwCheckBoxCustom43.ZColumnName = ""
        Me.SwCheckBoxCustom43.ZControlId = 0
        Me.SwCheckBoxCustom43.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom43.ZIsKey = False
        Me.SwCheckBoxCustom43.ZSaveValue = Nothing
        Me.SwCheckBoxCustom43.ZTableName = Nothing
        '
        'SwCheckBoxCustom44
        '
        Me.SwCheckBoxCustom44.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom44.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom44.Location = New System.Drawing.Point(512, 448)
        Me.SwCheckBoxCustom44.Name = "SwCheckBoxCustom44"
        Me.SwCheckBoxCustom44.TabIndex = 184
        Me.SwCheckBoxCustom44.ZCheckedColor = 0
        Me.SwCheckBoxCustom44.ZColumnName = ""
        Me.SwCheckBoxCustom44.ZControlId = 0
        Me.SwCheckBoxCustom44.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom44.ZIsKey = False
        Me.SwCheckBoxCustom44.ZSaveValue = Nothing
        Me.SwCheckBoxCustom44.ZTableName = Nothing
        '
        'SwCheckBoxCustom45
        '
        Me.SwCheckBoxCustom45.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom45.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom45.Location = New System.Drawing.Point(512, 380)
        Me.SwCheckBoxCustom45.Name = "SwCheckBoxCustom45"
        Me.SwCheckBoxCustom45.TabIndex = 183
        Me.SwCheckBoxCustom45.ZCheckedColor = 0
        Me.SwCheckBoxCustom45.ZColumnName = ""
        Me.SwCheckBoxCustom45.ZControlId = 0
        Me.SwCheckBoxCustom45.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom45.ZIsKey = False
        Me.SwCheckBoxCustom45.ZSaveValue = Nothing
        Me.SwCheckBoxCustom45.ZTableName = Nothing
        '
        'SwCheckBoxCustom46
        '
        Me.SwCheckBoxCustom46.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom46.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom46.Location = New System.Drawing.Point(512, 176)
        Me.SwCheckBoxCustom46.Name = "SwCheckBoxCustom46"
        Me.SwCheckBoxCustom46.TabIndex = 182
        Me.SwCheckBoxCustom46.ZCheckedColor = 0
        Me.SwCheckBoxCustom46.ZColumnName = ""
        Me.SwCheckBoxCustom46.ZControlId = 0
        Me.SwCheckBoxCustom46.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom46.ZIsKey = False
        Me.SwCheckBoxCustom46.ZSaveValue = Nothing
        Me.SwCheckBoxCustom46.ZTableName = Nothing
        '
        'SwCheckBoxCustom47
        '
        Me.SwCheckBoxCustom47.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom47.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom47.Location = New System.Drawing.Point(512, 244)
        Me.SwCheckBoxCustom47.Name = "SwCheckBoxCustom47"
        Me.SwCheckBoxCustom47.TabIndex = 181
        Me.SwCheckBoxCustom47.ZCheckedColor = 0
        Me.SwCheckBoxCustom47.ZColumnName = ""
        Me.SwCheckBoxCustom47.ZControlId = 0
        Me.SwCheckBoxCustom47.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom47.ZIsKey = False
        Me.SwCheckBoxCustom47.ZSaveValue = Nothing
        Me.SwCheckBoxCustom47.ZTableName = Nothing
        '
        'SwCheckBoxCustom48
        '
        Me.SwCheckBoxCustom48.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom48.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom48.Location = New System.Drawing.Point(512, 312)
        Me.SwCheckBoxCustom48.Name = "SwCheckBoxCustom48"
        Me.SwCheckBoxCustom48.TabIndex = 180
        Me.SwCheckBoxCustom48.ZCheckedColor = 0
        Me.SwCheckBoxCustom48.ZColumnName = ""
        Me.SwCheckBoxCustom48.ZControlId = 0
        Me.SwCheckBoxCustom48.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom48.ZIsKey = False
        Me.SwCheckBoxCustom48.ZSaveValue = Nothing
        Me.SwCheckBoxCustom48.ZTableName = Nothing
        '
        'SwCheckBoxCustom2
        '
        Me.SwCheckBoxCustom2.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom2.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom2.Location = New System.Drawing.Point(116, 108)
        Me.SwCheckBoxCustom2.Name = "SwCheckBoxCustom2"
        Me.SwCheckBoxCustom2.TabIndex = 178
        Me.SwCheckBoxCustom2.ZCheckedColor = 0
        Me.SwCheckBoxCustom2.ZColumnName = ""
        Me.SwCheckBoxCustom2.ZControlId = 0
        Me.SwCheckBoxCustom2.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom2.ZIsKey = False
        Me.SwCheckBoxCustom2.ZSaveValue = Nothing
        Me.SwCheckBoxCustom2.ZTableName = Nothing
        '
        'SwCheckBoxCustom3
        '
        Me.SwCheckBoxCustom3.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom3.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom3.Location = New System.Drawing.Point(380, 516)
        Me.SwCheckBoxCustom3.Name = "SwCheckBoxCustom3"
        Me.SwCheckBoxCustom3.TabIndex = 177
        Me.SwCheckBoxCustom3.ZCheckedColor = 0
        Me.SwCheckBoxCustom3.ZColumnName = ""
        Me.SwCheckBoxCustom3.ZControlId = 0
        Me.SwCheckBoxCustom3.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom3.ZIsKey = False
        Me.SwCheckBoxCustom3.ZSaveValue = Nothing
        Me.SwCheckBoxCustom3.ZTableName = Nothing
        '
        'SwCheckBoxCustom4
        '
        Me.SwCheckBoxCustom4.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom4.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom4.Location = New System.Drawing.Point(380, 448)
        Me.SwCheckBoxCustom4.Name = "SwCheckBoxCustom4"
        Me.SwCheckBoxCustom4.TabIndex = 176
        Me.SwCheckBoxCustom4.ZCheckedColor = 0
        Me.SwCheckBoxCustom4.ZColumnName = ""
        Me.SwCheckBoxCustom4.ZControlId = 0
        Me.SwCheckBoxCustom4.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom4.ZIsKey = False
        Me.SwCheckBoxCustom4.ZSaveValue = Nothing
        Me.SwCheckBoxCustom4.ZTableName = Nothing
        '
        'SwCheckBoxCustom5
        '
        Me.SwCheckBoxCustom5.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom5.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom5.Location = New System.Drawing.Point(380, 380)
        Me.SwCheckBoxCustom5.Name = "SwCheckBoxCustom5"
        Me.SwCheckBoxCustom5.TabIndex = 175
        Me.SwCheckBoxCustom5.ZCheckedColor = 0
        Me.SwCheckBoxCustom5.ZColumnName = ""
        Me.SwCheckBoxCustom5.ZControlId = 0
        Me.SwCheckBoxCustom5.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom5.ZIsKey = False
        Me.SwCheckBoxCustom5.ZSaveValue = Nothing
        Me.SwCheckBoxCustom5.ZTableName = Nothing
        '
        'SwCheckBoxCustom6
        '
        Me.SwCheckBoxCustom6.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom6.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom6.Location = New System.Drawing.Point(380, 176)
        Me.SwCheckBoxCustom6.Name = "SwCheckBoxCustom6"
        Me.SwCheckBoxCustom6.TabIndex = 174
        Me.SwCheckBoxCustom6.ZCheckedColor = 0
        Me.SwCheckBoxCustom6.ZColumnName = ""
        Me.SwCheckBoxCustom6.ZControlId = 0
        Me.SwCheckBoxCustom6.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom6.ZIsKey = False
        Me.SwCheckBoxCustom6.ZSaveValue = Nothing
        Me.SwCheckBoxCustom6.ZTableName = Nothing
        '
        'SwCheckBoxCustom7
        '
        Me.SwCheckBoxCustom7.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom7.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom7.Location = New System.Drawing.Point(380, 244)
        Me.SwCheckBoxCustom7.Name = "SwCheckBoxCustom7"
        Me.SwCheckBoxCustom7.TabIndex = 173
        Me.SwCheckBoxCustom7.ZCheckedColor = 0
        Me.SwCheckBoxCustom7.ZColumnName = ""
        Me.SwCheckBoxCustom7.ZControlId = 0
        Me.SwCheckBoxCustom7.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom7.ZIsKey = False
        Me.SwCheckBoxCustom7.ZSaveValue = Nothing
        Me.SwCheckBoxCustom7.ZTableName = Nothing
        '
        'SwCheckBoxCustom8
        '
        Me.SwCheckBoxCustom8.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom8.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom8.Location = New System.Drawing.Point(380, 312)
        Me.SwCheckBoxCustom8.Name = "SwCheckBoxCustom8"
        Me.SwCheckBoxCustom8.TabIndex = 172
        Me.SwCheckBoxCustom8.ZCheckedColor = 0
        Me.SwCheckBoxCustom8.ZColumnName = ""
        Me.SwCheckBoxCustom8.ZControlId = 0
        Me.SwCheckBoxCustom8.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom8.ZIsKey = False
        Me.SwCheckBoxCustom8.ZSaveValue = Nothing
        Me.SwCheckBoxCustom8.ZTableName = Nothing
        '
        'SwCheckBoxCustom9
        '
        Me.SwCheckBoxCustom9.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom9.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom9.Location = New System.Drawing.Point(380, 108)
        Me.SwCheckBoxCustom9.Name = "SwCheckBoxCustom9"
        Me.SwCheckBoxCustom9.TabIndex = 171
        Me.SwCheckBoxCustom9.ZCheckedColor = 0
        Me.SwCheckBoxCustom9.ZColumnName = ""
        Me.SwCheckBoxCustom9.ZControlId = 0
        Me.SwCheckBoxCustom9.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom9.ZIsKey = False
        Me.SwCheckBoxCustom9.ZSaveValue = Nothing
        Me.SwCheckBoxCustom9.ZTableName = Nothing
        '
        'SwCheckBoxCustom10
        '
        Me.SwCheckBoxCustom10.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom10.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom10.Location = New System.Drawing.Point(380, 40)
        Me.SwCheckBoxCustom10.Name = "SwCheckBoxCustom10"
        Me.SwCheckBoxCustom10.TabIndex = 170
        Me.SwCheckBoxCustom10.ZCheckedColor = 0
        Me.SwCheckBoxCustom10.ZColumnName = ""
        Me.SwCheckBoxCustom10.ZControlId = 0
        Me.SwCheckBoxCustom10.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom10.ZIsKey = False
        Me.SwCheckBoxCustom10.ZSaveValue = Nothing
        Me.SwCheckBoxCustom10.ZTableName = Nothing
        '
        'SwCheckBoxCustom11
        '
        Me.SwCheckBoxCustom11.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom11.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom11.Location = New System.Drawing.Point(248, 516)
        Me.SwCheckBoxCustom11.Name = "SwCheckBoxCustom11"
        Me.SwCheckBoxCustom11.TabIndex = 169
        Me.SwCheckBoxCustom11.ZCheckedColor = 0
        Me.SwCheckBoxCustom11.ZColumnName = ""
        Me.SwCheckBoxCustom11.ZControlId = 0
        Me.SwCheckBoxCustom11.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom11.ZIsKey = False
        Me.SwCheckBoxCustom11.ZSaveValue = Nothing
        Me.SwCheckBoxCustom11.ZTableName = Nothing
        '
        'SwCheckBoxCustom12
        '
        Me.SwCheckBoxCustom12.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom12.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom12.Location = New System.Drawing.Point(248, 448)
        Me.SwCheckBoxCustom12.Name = "SwCheckBoxCustom12"
        Me.SwCheckBoxCustom12.TabIndex = 168
        Me.SwCheckBoxCustom12.ZCheckedColor = 0
        Me.SwCheckBoxCustom12.ZColumnName = ""
        Me.SwCheckBoxCustom12.ZControlId = 0
        Me.SwCheckBoxCustom12.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom12.ZIsKey = False
        Me.SwCheckBoxCustom12.ZSaveValue = Nothing
        Me.SwCheckBoxCustom12.ZTableName = Nothing
        '
        'SwCheckBoxCustom13
        '
        Me.SwCheckBoxCustom13.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom13.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom13.Location = New System.Drawing.Point(248, 380)
        Me.SwCheckBoxCustom13.Name = "SwCheckBoxCustom13"
        Me.SwCheckBoxCustom13.TabIndex = 167
        Me.SwCheckBoxCustom13.ZCheckedColor = 0
        Me.SwCheckBoxCustom13.ZColumnName = ""
        Me.SwCheckBoxCustom13.ZControlId = 0
        Me.SwCheckBoxCustom13.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom13.ZIsKey = False
        Me.SwCheckBoxCustom13.ZSaveValue = Nothing
        Me.SwCheckBoxCustom13.ZTableName = Nothing
        '
        'SwCheckBoxCustom14
        '
        Me.SwCheckBoxCustom14.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom14.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom14.Location = New System.Drawing.Point(248, 176)
        Me.SwCheckBoxCustom14.Name = "SwCheckBoxCustom14"
        Me.SwCheckBoxCustom14.TabIndex = 166
        Me.SwCheckBoxCustom14.ZCheckedColor = 0
        Me.SwCheckBoxCustom14.ZColumnName = ""
        Me.SwCheckBoxCustom14.ZControlId = 0
        Me.SwCheckBoxCustom14.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom14.ZIsKey = False
        Me.SwCheckBoxCustom14.ZSaveValue = Nothing
        Me.SwCheckBoxCustom14.ZTableName = Nothing
        '
        'SwCheckBoxCustom15
        '
        Me.SwCheckBoxCustom15.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom15.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom15.Location = New System.Drawing.Point(248, 244)
        Me.SwCheckBoxCustom15.Name = "SwCheckBoxCustom15"
        Me.SwCheckBoxCustom15.TabIndex = 165
        Me.SwCheckBoxCustom15.ZCheckedColor = 0
        Me.SwCheckBoxCustom15.ZColumnName = ""
        Me.SwCheckBoxCustom15.ZControlId = 0
        Me.SwCheckBoxCustom15.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom15.ZIsKey = False
        Me.SwCheckBoxCustom15.ZSaveValue = Nothing
        Me.SwCheckBoxCustom15.ZTableName = Nothing
        '
        'SwCheckBoxCustom16
        '
        Me.SwCheckBoxCustom16.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom16.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom16.Location = New System.Drawing.Point(248, 312)
        Me.SwCheckBoxCustom16.Name = "SwCheckBoxCustom16"
        Me.SwCheckBoxCustom16.TabIndex = 164
        Me.SwCheckBoxCustom16.ZCheckedColor = 0
        Me.SwCheckBoxCustom16.ZColumnName = ""
        Me.SwCheckBoxCustom16.ZControlId = 0
        Me.SwCheckBoxCustom16.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom16.ZIsKey = False
        Me.SwCheckBoxCustom16.ZSaveValue = Nothing
        Me.SwCheckBoxCustom16.ZTableName = Nothing
        '
        'SwCheckBoxCustom17
        '
        Me.SwCheckBoxCustom17.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom17.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom17.Location = New System.Drawing.Point(248, 108)
        Me.SwCheckBoxCustom17.Name = "SwCheckBoxCustom17"
        Me.SwCheckBoxCustom17.TabIndex = 163
        Me.SwCheckBoxCustom17.ZCheckedColor = 0
        Me.SwCheckBoxCustom17.ZColumnName = ""
        Me.SwCheckBoxCustom17.ZControlId = 0
        Me.SwCheckBoxCustom17.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom17.ZIsKey = False
        Me.SwCheckBoxCustom17.ZSaveValue = Nothing
        Me.SwCheckBoxCustom17.ZTableName = Nothing
        '
        'SwCheckBoxCustom18
        '
        Me.SwCheckBoxCustom18.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom18.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom18.Location = New System.Drawing.Point(248, 40)
        Me.SwCheckBoxCustom18.Name = "SwCheckBoxCustom18"
        Me.SwCheckBoxCustom18.TabIndex = 162
        Me.SwCheckBoxCustom18.ZCheckedColor = 0
        Me.SwCheckBoxCustom18.ZColumnName = ""
        Me.SwCheckBoxCustom18.ZControlId = 0
        Me.SwCheckBoxCustom18.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom18.ZIsKey = False
        Me.SwCheckBoxCustom18.ZSaveValue = Nothing
        Me.SwCheckBoxCustom18.ZTableName = Nothing
        '
        'SwCheckBoxCustom19
        '
        Me.SwCheckBoxCustom19.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom19.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom19.Location = New System.Drawing.Point(116, 40)
        Me.SwCheckBoxCustom19.Name = "SwCheckBoxCustom19"
        Me.SwCheckBoxCustom19.TabIndex = 155
        Me.SwCheckBoxCustom19.ZCheckedColor = 0
        Me.SwCheckBoxCustom19.ZColumnName = ""
        Me.SwCheckBoxCustom19.ZControlId = 0
        Me.SwCheckBoxCustom19.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom19.ZIsKey = False
        Me.SwCheckBoxCustom19.ZSaveValue = Nothing
        Me.SwCheckBoxCustom19.ZTableName = Nothing
        '
        'SwCheckBoxCustom20
        '
        Me.SwCheckBoxCustom20.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom20.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom20.Location = New System.Drawing.Point(116, 516)
        Me.SwCheckBoxCustom20.Name = "SwCheckBoxCustom20"
        Me.SwCheckBoxCustom20.TabIndex = 161
        Me.SwCheckBoxCustom20.ZCheckedColor = 0
        Me.SwCheckBoxCustom20.ZColumnName = ""
        Me.SwCheckBoxCustom20.ZControlId = 0
        Me.SwCheckBoxCustom20.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom20.ZIsKey = False
        Me.SwCheckBoxCustom20.ZSaveValue = Nothing
        Me.SwCheckBoxCustom20.ZTableName = Nothing
        '
        'SwCheckBoxCustom21
        '
        Me.SwCheckBoxCustom21.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom21.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom21.Location = New System.Drawing.Point(116, 448)
        Me.SwCheckBoxCustom21.Name = "SwCheckBoxCustom21"
        Me.SwCheckBoxCustom21.TabIndex = 160
        Me.SwCheckBoxCustom21.ZCheckedColor = 0
        Me.SwCheckBoxCustom21.ZColumnName = ""
        Me.SwCheckBoxCustom21.ZControlId = 0
        Me.SwCheckBoxCustom21.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom21.ZIsKey = False
        Me.SwCheckBoxCustom21.ZSaveValue = Nothing
        Me.SwCheckBoxCustom21.ZTableName = Nothing
        '
        'SwCheckBoxCustom22
        '
        Me.SwCheckBoxCustom22.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom22.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom22.Location = New System.Drawing.Point(116, 380)
        Me.SwCheckBoxCustom22.Name = "SwCheckBoxCustom22"
        Me.SwCheckBoxCustom22.TabIndex = 159
        Me.SwCheckBoxCustom22.ZCheckedColor = 0
        Me.SwCheckBoxCustom22.ZColumnName = ""
        Me.SwCheckBoxCustom22.ZControlId = 0
        Me.SwCheckBoxCustom22.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom22.ZIsKey = False
        Me.SwCheckBoxCustom22.ZSaveValue = Nothing
        Me.SwCheckBoxCustom22.ZTableName = Nothing
        '
        'SwCheckBoxCustom23
        '
        Me.SwCheckBoxCustom23.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom23.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom23.Location = New System.Drawing.Point(116, 176)
        Me.SwCheckBoxCustom23.Name = "SwCheckBoxCustom23"
        Me.SwCheckBoxCustom23.TabIndex = 158
        Me.SwCheckBoxCustom23.ZCheckedColor = 0
        Me.SwCheckBoxCustom23.ZColumnName = ""
        Me.SwCheckBoxCustom23.ZControlId = 0
        Me.SwCheckBoxCustom23.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom23.ZIsKey = False
        Me.SwCheckBoxCustom23.ZSaveValue = Nothing
        Me.SwCheckBoxCustom23.ZTableName = Nothing
        '
        'SwCheckBoxCustom40
        '
        Me.SwCheckBoxCustom40.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom40.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom40.Location = New System.Drawing.Point(116, 244)
        Me.SwCheckBoxCustom40.Name = "SwCheckBoxCustom40"
        Me.SwCheckBoxCustom40.TabIndex = 157
        Me.SwCheckBoxCustom40.ZCheckedColor = 0
        Me.SwCheckBoxCustom40.ZColumnName = ""
        Me.SwCheckBoxCustom40.ZControlId = 0
        Me.SwCheckBoxCustom40.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom40.ZIsKey = False
        Me.SwCheckBoxCustom40.ZSaveValue = Nothing
        Me.SwCheckBoxCustom40.ZTableName = Nothing
        '
        'SwCheckBoxCustom41
        '
        Me.SwCheckBoxCustom41.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwCheckBoxCustom41.BackColor = System.Drawing.Color.Transparent
        Me.SwCheckBoxCustom41.Location = New System.Drawing.Point(116, 312)
        Me.SwCheckBoxCustom41.Name = "SwCheckBoxCustom41"
        Me.SwCheckBoxCustom41.TabIndex = 156
        Me.SwCheckBoxCustom41.ZCheckedColor = 0
        Me.SwCheckBoxCustom41.ZColumnName = ""
        Me.SwCheckBoxCustom41.ZControlId = 0
        Me.SwCheckBoxCustom41.ZDatabaseValue = Nothing
        Me.SwCheckBoxCustom41.ZIsKey = False
        Me.SwCheckBoxCustom41.ZSaveValue = Nothing
        Me.SwCheckBoxCustom41.ZTableName = Nothing
        '
        'CustomScreensEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(914, 588)
        Me.Controls.Add(Me.SwCheckBoxCustom1)
        Me.Controls.Add(Me.SwCheckBoxCustom24)
        Me.Controls.Add(Me.SwCheckBoxCustom25)
        Me.Controls.Add(Me.SwCheckBoxCustom26)
        Me.Controls.Add(Me.SwCheckBoxCustom27)
        Me.Controls.Add(Me.SwCheckBoxCustom28)
        Me.Controls.Add(Me.SwCheckBoxCustom29)
        Me.Controls.Add(Me.SwCheckBoxCustom30)
        Me.Controls.Add(Me.SwCheckBoxCustom31)
        Me.Controls.Add(Me.SwCheckBoxCustom32)
        Me.Controls.Add(Me.SwCheckBoxCustom33)
        Me.Controls.Add(Me.SwCheckBoxCustom34)
        Me.Controls.Add(Me.SwCheckBoxCustom35)
        Me.Controls.Add(Me.SwCheckBoxCustom36)
        Me.Controls.Add(Me.SwCheckBoxCustom37)
        Me.Controls.Add(Me.SwCheckBoxCustom38)
        Me.Controls.Add(Me.SwCheckBoxCustom39)
        Me.Controls.Add(Me.SwCheckBoxCustom42)
        Me.Controls.Add(Me.SwCheckBoxCustom43)
        Me.Controls.Add(Me.SwCheckBoxCustom44)
        Me.Controls.Add(Me.SwCheckBoxCustom45)
        Me.Controls.Add(Me.SwCheckBoxCustom46)
        Me.Controls.Add(Me.SwCheckBoxCustom47)
        Me.Controls.Add(Me.SwCheckBoxCustom48)
        Me.Controls.Add(Me.SwCheckBoxCustom2)
        Me.Controls.Add(Me.SwCheckBoxCustom3)
        Me.Controls.Add(Me.SwCheckBoxCustom4)
        Me.Controls.Add(Me.SwCheckBoxCustom5)
        Me.Controls.Add(Me.SwCheckBoxCustom6)
        Me.Controls.Add(Me.SwCheckBoxCustom7)
        Me.Controls.Add(Me.SwCheckBoxCustom8)
        Me.Controls.Add(Me.SwCheckBoxCustom9)
        Me.Controls.Add(Me.SwCheckBoxCustom10)
        Me.Controls.Add(Me.SwCheckBoxCustom11)
        Me.Controls.Add(Me.SwCheckBoxCustom12)
        Me.Controls.Add(Me.SwCheckBoxCustom13)
        Me.Controls.Add(Me.SwCheckBoxCustom14)
        Me.Controls.Add(Me.SwCheckBoxCustom15)
        Me.Controls.Add(Me.SwCheckBoxCustom16)
        Me.Controls.Add(Me.SwCheckBoxCustom17)
        Me.Controls.Add(Me.SwCheckBoxCustom18)
        Me.Controls.Add(Me.SwCheckBoxCustom19)
        Me.Controls.Add(Me.SwCheckBoxCustom20)
        Me.Controls.Add(Me.SwCheckBoxCustom21)
        Me.Controls.Add(Me.SwCheckBoxCustom22)
        Me.Controls.Add(Me.SwCheckBoxCustom23)
        Me.Controls.Add(Me.SwCheckBoxCustom40)
        Me.Controls.Add(Me.SwCheckBoxCustom41)
        Me.Name = "CustomScreensEdit"
        Me.Text = "CustomScreensEdit"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom41, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom40, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom23, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom22, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom21, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom20, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom19, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom18, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom17, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom16, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom15, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom14, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom13, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom12, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom11, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom10, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom9, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom8, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom7, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom6, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom5, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom4, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom3, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom2, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom48, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom47, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom46, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom45, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom44, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom43, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom42, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom39, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom38, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom37, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom36, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom35, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom34, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom33, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom32, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom31, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom30, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom29, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom28, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom27, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom26, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom25, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom24, 0)
        Me.Controls.SetChildIndex(Me.SwCheckBoxCustom1, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
