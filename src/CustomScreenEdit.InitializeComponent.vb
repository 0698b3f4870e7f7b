Imports System.ComponentModel
Imports System.Data.SqlClient

Imports Melralin.Solutions.Chirowrite
Imports Melralin.Solutions.Chirowrite.Shared
Imports Melralin.Solutions.Chirowrite.ChiroSearch

Imports melralin.data.connectivity

Partial Public Class CustomScreenEdit
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard



#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SwButtonCustom2 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom3 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom4 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom5 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom6 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom7 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom8 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom9 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom10 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom11 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom12 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom13 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom14 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom15 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom16 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom17 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom18 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom19 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom20 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom21 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom22 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom23 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom40 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom41 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom1 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom24 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom25 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom26 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom27 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom28 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom29 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom30 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom31 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom32 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom33 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom34 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom35 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom36 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom37 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom38 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom39 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom42 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom43 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom44 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom45 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom46 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom47 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.SwButtonCustom48 = New Melralin.Solutions.swWindowControls.swButtonCustom
        Me.CustomScreenContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.miPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tLeftClickHold = New System.Windows.Forms.Timer(Me.components)
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomScreenContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Size = New System.Drawing.Size(80, 556)
        '
        'SwButtonCustom2
        '
        Me.SwButtonCustom2.AllowDrop = True
        Me.SwButtonCustom2.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom2.Location = New System.Drawing.Point(84, 76)
        Me.SwButtonCustom2.Name = "SwButtonCustom2"
        Me.SwButtonCustom2.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom2.TabIndex = 202
        Me.SwButtonCustom2.UseVisualStyleBackColor = False
        Me.SwButtonCustom2.ZButtonId = 2
        '
        'SwButtonCustom3
        '
        Me.SwButtonCustom3.AllowDrop = True
        Me.SwButtonCustom3.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom3.Location = New System.Drawing.Point(348, 484)
        Me.SwButtonCustom3.Name = "SwButtonCustom3"
        Me.SwButtonCustom3.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom3.TabIndex = 201
        Me.SwButtonCustom3.UseVisualStyleBackColor = False
        Me.SwButtonCustom3.ZButtonId = 24
        '
        'SwButtonCustom4
        '
        Me.SwButtonCustom4.AllowDrop = True
        Me.SwButtonCustom4.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom4.Location = New System.Drawing.Point(348, 416)
        Me.SwButtonCustom4.Name = "SwButtonCustom4"
        Me.SwButtonCustom4.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom4.TabIndex = 200
        Me.SwButtonCustom4.UseVisualStyleBackColor = False
        Me.SwButtonCustom4.ZButtonId = 23
        '
        'SwButtonCustom5
        '
        Me.SwButtonCustom5.AllowDrop = True
        Me.SwButtonCustom5.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom5.Location = New System.Drawing.Point(348, 348)
        Me.SwButtonCustom5.Name = "SwButtonCustom5"
        Me.SwButtonCustom5.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom5.TabIndex = 199
        Me.SwButtonCustom5.UseVisualStyleBackColor = False
        Me.SwButtonCustom5.ZButtonId = 22
        '
        'SwButtonCustom6
        '
        Me.SwButtonCustom6.AllowDrop = True
        Me.SwButtonCustom6.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom6.Location = New System.Drawing.Point(348, 144)
        Me.SwButtonCustom6.Name = "SwButtonCustom6"
        Me.SwButtonCustom6.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom6.TabIndex = 198
        Me.SwButtonCustom6.UseVisualStyleBackColor = False
        Me.SwButtonCustom6.ZButtonId = 19
        '
        'SwButtonCustom7
        '
        Me.SwButtonCustom7.AllowDrop = True
        Me.SwButtonCustom7.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom7.Location = New System.Drawing.Point(348, 212)
        Me.SwButtonCustom7.Name = "SwButtonCustom7"
        Me.SwButtonCustom7.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom7.TabIndex = 197
        Me.SwButtonCustom7.UseVisualStyleBackColor = False
        Me.SwButtonCustom7.ZButtonId = 20
        '
        'SwButtonCustom8
        '
        Me.SwButtonCustom8.AllowDrop = True
        Me.SwButtonCustom8.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom8.Location = New System.Drawing.Point(348, 280)
        Me.SwButtonCustom8.Name = "SwButtonCustom8"
        Me.SwButtonCustom8.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom8.TabIndex = 196
        Me.SwButtonCustom8.UseVisualStyleBackColor = False
        Me.SwButtonCustom8.ZButtonId = 21
        '
        'SwButtonCustom9
        '
        Me.SwButtonCustom9.AllowDrop = True
        Me.SwButtonCustom9.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom9.Location = New System.Drawing.Point(348, 76)
        Me.SwButtonCustom9.Name = "SwButtonCustom9"
        Me.SwButtonCustom9.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom9.TabIndex = 195
        Me.SwButtonCustom9.UseVisualStyleBackColor = False
        Me.SwButtonCustom9.ZButtonId = 18
        '
        'SwButtonCustom10
        '
        Me.SwButtonCustom10.AllowDrop = True
        Me.SwButtonCustom10.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom10.Location = New System.Drawing.Point(348, 8)
        Me.SwButtonCustom10.Name = "SwButtonCustom10"
        Me.SwButtonCustom10.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom10.TabIndex = 194
        Me.SwButtonCustom10.UseVisualStyleBackColor = False
        Me.SwButtonCustom10.ZButtonId = 17
        '
        'SwButtonCustom11
        '
        Me.SwButtonCustom11.AllowDrop = True
        Me.SwButtonCustom11.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom11.Location = New System.Drawing.Point(216, 484)
        Me.SwButtonCustom11.Name = "SwButtonCustom11"
        Me.SwButtonCustom11.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom11.TabIndex = 193
        Me.SwButtonCustom11.UseVisualStyleBackColor = False
        Me.SwButtonCustom11.ZButtonId = 16
        '
        'SwButtonCustom12
        '
        Me.SwButtonCustom12.AllowDrop = True
        Me.SwButtonCustom12.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom12.Location = New System.Drawing.Point(216, 416)
        Me.SwButtonCustom12.Name = "SwButtonCustom12"
        Me.SwButtonCustom12.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom12.TabIndex = 192
        Me.SwButtonCustom12.UseVisualStyleBackColor = False
        Me.SwButtonCustom12.ZButtonId = 15
        '
        'SwButtonCustom13
        '
        Me.SwButtonCustom13.AllowDrop = True
        Me.SwButtonCustom13.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom13.Location = New System.Drawing.Point(216, 348)
        Me.SwButtonCustom13.Name = "SwButtonCustom13"
        Me.SwButtonCustom13.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom13.TabIndex = 191
        Me.SwButtonCustom13.UseVisualStyleBackColor = False
        Me.SwButtonCustom13.ZButtonId = 14
        '
        'SwButtonCustom14
        '
        Me.SwButtonCustom14.AllowDrop = True
        Me.SwButtonCustom14.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom14.Location = New System.Drawing.Point(216, 144)
        Me.SwButtonCustom14.Name = "SwButtonCustom14"
        Me.SwButtonCustom14.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom14.TabIndex = 190
        Me.SwButtonCustom14.UseVisualStyleBackColor = False
        Me.SwButtonCustom14.ZButtonId = 11
        '
        'SwButtonCustom15
        '
        Me.SwButtonCustom15.AllowDrop = True
        Me.SwButtonCustom15.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom15.Location = New System.Drawing.Point(216, 212)
        Me.SwButtonCustom15.Name = "SwButtonCustom15"
        Me.SwButtonCustom15.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom15.TabIndex = 189
        Me.SwButtonCustom15.UseVisualStyleBackColor = False
        Me.SwButtonCustom15.ZButtonId = 12
        '
        'SwButtonCustom16
        '
        Me.SwButtonCustom16.AllowDrop = True
        Me.SwButtonCustom16.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom16.Location = New System.Drawing.Point(216, 280)
        Me.SwButtonCustom16.Name = "SwButtonCustom16"
        Me.SwButtonCustom16.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom16.TabIndex = 188
        Me.SwButtonCustom16.UseVisualStyleBackColor = False
        Me.SwButtonCustom16.ZButtonId = 13
        '
        'SwButtonCustom17
        '
        Me.SwButtonCustom17.AllowDrop = True
        Me.SwButtonCustom17.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom17.Location = New System.Drawing.Point(216, 76)
        Me.SwButtonCustom17.Name = "SwButtonCustom17"
        Me.SwButtonCustom17.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom17.TabIndex = 187
        Me.SwButtonCustom17.UseVisualStyleBackColor = False
        Me.SwButtonCustom17.ZButtonId = 10
        '
        'SwButtonCustom18
        '
        Me.SwButtonCustom18.AllowDrop = True
        Me.SwButtonCustom18.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom18.Location = New System.Drawing.Point(216, 8)
        Me.SwButtonCustom18.Name = "SwButtonCustom18"
        Me.SwButtonCustom18.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom18.TabIndex = 186
        Me.SwButtonCustom18.UseVisualStyleBackColor = False
        Me.SwButtonCustom18.ZButtonId = 9
        '
        'SwButtonCustom19
        '
        Me.SwButtonCustom19.AllowDrop = True
        Me.SwButtonCustom19.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom19.Location = New System.Drawing.Point(84, 8)
        Me.SwButtonCustom19.Name = "SwButtonCustom19"
        Me.SwButtonCustom19.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom19.TabIndex = 179
        Me.SwButtonCustom19.UseVisualStyleBackColor = False
        Me.SwButtonCustom19.ZButtonId = 1
        '
        'SwButtonCustom20
        '
        Me.SwButtonCustom20.AllowDrop = True
        Me.SwButtonCustom20.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom20.Location = New System.Drawing.Point(84, 484)
        Me.SwButtonCustom20.Name = "SwButtonCustom20"
        Me.SwButtonCustom20.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom20.TabIndex = 185
        Me.SwButtonCustom20.UseVisualStyleBackColor = False
        Me.SwButtonCustom20.ZButtonId = 8
        '
        'SwButtonCustom21
        '
        Me.SwButtonCustom21.AllowDrop = True
        Me.SwButtonCustom21.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom21.Location = New System.Drawing.Point(84, 416)
        Me.SwButtonCustom21.Name = "SwButtonCustom21"
        Me.SwButtonCustom21.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom21.TabIndex = 184
        Me.SwButtonCustom21.UseVisualStyleBackColor = False
        Me.SwButtonCustom21.ZButtonId = 7
        '
        'SwButtonCustom22
        '
        Me.SwButtonCustom22.AllowDrop = True
        Me.SwButtonCustom22.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom22.Location = New System.Drawing.Point(84, 348)
        Me.SwButtonCustom22.Name = "SwButtonCustom22"
        Me.SwButtonCustom22.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom22.TabIndex = 183
        Me.SwButtonCustom22.UseVisualStyleBackColor = False
        Me.SwButtonCustom22.ZButtonId = 6
        '
        'SwButtonCustom23
        '
        Me.SwButtonCustom23.AllowDrop = True
        Me.SwButtonCustom23.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom23.Location = New System.Drawing.Point(84, 144)
        Me.SwButtonCustom23.Name = "SwButtonCustom23"
        Me.SwButtonCustom23.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom23.TabIndex = 182
        Me.SwButtonCustom23.UseVisualStyleBackColor = False
        Me.SwButtonCustom23.ZButtonId = 3
        '
        'SwButtonCustom40
        '
        Me.SwButtonCustom40.AllowDrop = True
        Me.SwButtonCustom40.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom40.Location = New System.Drawing.Point(84, 212)
        Me.SwButtonCustom40.Name = "SwButtonCustom40"
        Me.SwButtonCustom40.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom40.TabIndex = 181
        Me.SwButtonCustom40.UseVisualStyleBackColor = False
        Me.SwButtonCustom40.ZButtonId = 4
        '
        'SwButtonCustom41
        '
        Me.SwButtonCustom41.AllowDrop = True
        Me.SwButtonCustom41.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom41.Location = New System.Drawing.Point(84, 280)
        Me.SwButtonCustom41.Name = "SwButtonCustom41"
        Me.SwButtonCustom41.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom41.TabIndex = 180
        Me.SwButtonCustom41.UseVisualStyleBackColor = False
        Me.SwButtonCustom41.ZButtonId = 5
        '
        'SwButtonCustom1
        '
        Me.SwButtonCustom1.AllowDrop = True
        Me.SwButtonCustom1.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom1.Location = New System.Drawing.Point(480, 76)
        Me.SwButtonCustom1.Name = "SwButtonCustom1"
        Me.SwButtonCustom1.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom1.TabIndex = 226
        Me.SwButtonCustom1.UseVisualStyleBackColor = False
        Me.SwButtonCustom1.ZButtonId = 26
        '
        'SwButtonCustom24
        '
        Me.SwButtonCustom24.AllowDrop = True
        Me.SwButtonCustom24.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom24.Location = New System.Drawing.Point(744, 484)
        Me.SwButtonCustom24.Name = "SwButtonCustom24"
        Me.SwButtonCustom24.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom24.TabIndex = 225
        Me.SwButtonCustom24.UseVisualStyleBackColor = False
        Me.SwButtonCustom24.ZButtonId = 48
        '
        'SwButtonCustom25
        '
        Me.SwButtonCustom25.AllowDrop = True
        Me.SwButtonCustom25.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom25.Location = New System.Drawing.Point(744, 416)
        Me.SwButtonCustom25.Name = "SwButtonCustom25"
        Me.SwButtonCustom25.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom25.TabIndex = 224
        Me.SwButtonCustom25.UseVisualStyleBackColor = False
        Me.SwButtonCustom25.ZButtonId = 47
        '
        'SwButtonCustom26
        '
        Me.SwButtonCustom26.AllowDrop = True
        Me.SwButtonCustom26.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom26.Location = New System.Drawing.Point(744, 348)
        Me.SwButtonCustom26.Name = "SwButtonCustom26"
        Me.SwButtonCustom26.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom26.TabIndex = 223
        Me.SwButtonCustom26.UseVisualStyleBackColor = False
        Me.SwButtonCustom26.ZButtonId = 46
        '
        'SwButtonCustom27
        '
        Me.SwButtonCustom27.AllowDrop = True
        Me.SwButtonCustom27.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom27.Location = New System.Drawing.Point(744, 144)
        Me.SwButtonCustom27.Name = "SwButtonCustom27"
        Me.SwButtonCustom27.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom27.TabIndex = 222
        Me.SwButtonCustom27.UseVisualStyleBackColor = False
        Me.SwButtonCustom27.ZButtonId = 43
        '
        'SwButtonCustom28
        '
        Me.SwButtonCustom28.AllowDrop = True
        Me.SwButtonCustom28.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom28.Location = New System.Drawing.Point(744, 212)
        Me.SwButtonCustom28.Name = "SwButtonCustom28"
        Me.SwButtonCustom28.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom28.TabIndex = 221
        Me.SwButtonCustom28.UseVisualStyleBackColor = False
        Me.SwButtonCustom28.ZButtonId = 44
        '
        'SwButtonCustom29
        '
        Me.SwButtonCustom29.AllowDrop = True
        Me.SwButtonCustom29.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom29.Location = New System.Drawing.Point(744, 280)
        Me.SwButtonCustom29.Name = "SwButtonCustom29"
        Me.SwButtonCustom29.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom29.TabIndex = 220
        Me.SwButtonCustom29.UseVisualStyleBackColor = False
        Me.SwButtonCustom29.ZButtonId = 45
        '
        'SwButtonCustom30
        '
        Me.SwButtonCustom30.AllowDrop = True
        Me.SwButtonCustom30.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom30.Location = New System.Drawing.Point(744, 76)
        Me.SwButtonCustom30.Name = "SwButtonCustom30"
        Me.SwButtonCustom30.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom30.TabIndex = 219
        Me.SwButtonCustom30.UseVisualStyleBackColor = False
        Me.SwButtonCustom30.ZButtonId = 42
        '
        'SwButtonCustom31
        '
        Me.SwButtonCustom31.AllowDrop = True
        Me.SwButtonCustom31.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom31.Location = New System.Drawing.Point(744, 8)
        Me.SwButtonCustom31.Name = "SwButtonCustom31"
        Me.SwButtonCustom31.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom31.TabIndex = 218
        Me.SwButtonCustom31.UseVisualStyleBackColor = False
        Me.SwButtonCustom31.ZButtonId = 41
        '
        'SwButtonCustom32
        '
        Me.SwButtonCustom32.AllowDrop = True
        Me.SwButtonCustom32.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom32.Location = New System.Drawing.Point(612, 484)
        Me.SwButtonCustom32.Name = "SwButtonCustom32"
        Me.SwButtonCustom32.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom32.TabIndex = 217
        Me.SwButtonCustom32.UseVisualStyleBackColor = False
        Me.SwButtonCustom32.ZButtonId = 40
        '
        'SwButtonCustom33
        '
        Me.SwButtonCustom33.AllowDrop = True
        Me.SwButtonCustom33.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom33.Location = New System.Drawing.Point(612, 416)
        Me.SwButtonCustom33.Name = "SwButtonCustom33"
        Me.SwButtonCustom33.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom33.TabIndex = 216
        Me.SwButtonCustom33.UseVisualStyleBackColor = False
        Me.SwButtonCustom33.ZButtonId = 39
        '
        'SwButtonCustom34
        '
        Me.SwButtonCustom34.AllowDrop = True
        Me.SwButtonCustom34.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom34.Location = New System.Drawing.Point(612, 348)
        Me.SwButtonCustom34.Name = "SwButtonCustom34"
        Me.SwButtonCustom34.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom34.TabIndex = 215
        Me.SwButtonCustom34.UseVisualStyleBackColor = False
        Me.SwButtonCustom34.ZButtonId = 38
        '
        'SwButtonCustom35
        '
        Me.SwButtonCustom35.AllowDrop = True
        Me.SwButtonCustom35.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom35.Location = New System.Drawing.Point(612, 144)
        Me.SwButtonCustom35.Name = "SwButtonCustom35"
        Me.SwButtonCustom35.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom35.TabIndex = 214
        Me.SwButtonCustom35.UseVisualStyleBackColor = False
        Me.SwButtonCustom35.ZButtonId = 35
        '
        'SwButtonCustom36
        '
        Me.SwButtonCustom36.AllowDrop = True
        Me.SwButtonCustom36.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom36.Location = New System.Drawing.Point(612, 212)
        Me.SwButtonCustom36.Name = "SwButtonCustom36"
        Me.SwButtonCustom36.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom36.TabIndex = 213
        Me.SwButtonCustom36.UseVisualStyleBackColor = False
        Me.SwButtonCustom36.ZButtonId = 36
        '
        'SwButtonCustom37
        '
        Me.SwButtonCustom37.AllowDrop = True
        Me.SwButtonCustom37.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom37.Location = New System.Drawing.Point(612, 280)
        Me.SwButtonCustom37.Name = "SwButtonCustom37"
        Me.SwButtonCustom37.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom37.TabIndex = 212
        Me.SwButtonCustom37.UseVisualStyleBackColor = False
        Me.SwButtonCustom37.ZButtonId = 37
        '
        'SwButtonCustom38
        '
        Me.SwButtonCustom38.AllowDrop = True
        Me.SwButtonCustom38.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom38.Location = New System.Drawing.Point(612, 76)
        Me.SwButtonCustom38.Name = "SwButtonCustom38"
        Me.SwButtonCustom38.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom38.TabIndex = 211
        Me.SwButtonCustom38.UseVisualStyleBackColor = False
        Me.SwButtonCustom38.ZButtonId = 34
        '
        'SwButtonCustom39
        '
        Me.SwButtonCustom39.AllowDrop = True
        Me.SwButtonCustom39.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom39.Location = New System.Drawing.Point(612, 8)
        Me.SwButtonCustom39.Name = "SwButtonCustom39"
        Me.SwButtonCustom39.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom39.TabIndex = 210
        Me.SwButtonCustom39.UseVisualStyleBackColor = False
        Me.SwButtonCustom39.ZButtonId = 33
        '
        'SwButtonCustom42
        '
        Me.SwButtonCustom42.AllowDrop = True
        Me.SwButtonCustom42.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom42.Location = New System.Drawing.Point(480, 8)
        Me.SwButtonCustom42.Name = "SwButtonCustom42"
        Me.SwButtonCustom42.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom42.TabIndex = 203
        Me.SwButtonCustom42.UseVisualStyleBackColor = False
        Me.SwButtonCustom42.ZButtonId = 25
        '
        'SwButtonCustom43
        '
        Me.SwButtonCustom43.AllowDrop = True
        Me.SwButtonCustom43.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom43.Location = New System.Drawing.Point(480, 484)
        Me.SwButtonCustom43.Name = "SwButtonCustom43"
        Me.SwButtonCustom43.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom43.TabIndex = 209
        Me.SwButtonCustom43.UseVisualStyleBackColor = False
        Me.SwButtonCustom43.ZButtonId = 32
        '
        'SwButtonCustom44
        '
        Me.SwButtonCustom44.AllowDrop = True
        Me.SwButtonCustom44.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom44.Location = New System.Drawing.Point(480, 416)
        Me.SwButtonCustom44.Name = "SwButtonCustom44"
        Me.SwButtonCustom44.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom44.TabIndex = 208
        Me.SwButtonCustom44.UseVisualStyleBackColor = False
        Me.SwButtonCustom44.ZButtonId = 31
        '
        'SwButtonCustom45
        '
        Me.SwButtonCustom45.AllowDrop = True
        Me.SwButtonCustom45.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom45.Location = New System.Drawing.Point(480, 348)
        Me.SwButtonCustom45.Name = "SwButtonCustom45"
        Me.SwButtonCustom45.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom45.TabIndex = 207
        Me.SwButtonCustom45.UseVisualStyleBackColor = False
        Me.SwButtonCustom45.ZButtonId = 30
        '
        'SwButtonCustom46
        '
        Me.SwButtonCustom46.AllowDrop = True
        Me.SwButtonCustom46.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom46.Location = New System.Drawing.Point(480, 144)
        Me.SwButtonCustom46.Name = "SwButtonCustom46"
        Me.SwButtonCustom46.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom46.TabIndex = 206
        Me.SwButtonCustom46.UseVisualStyleBackColor = False
        Me.SwButtonCustom46.ZButtonId = 27
        '
        'SwButtonCustom47
        '
        Me.SwButtonCustom47.AllowDrop = True
        Me.SwButtonCustom47.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom47.Location = New System.Drawing.Point(480, 212)
        Me.SwButtonCustom47.Name = "SwButtonCustom47"
        Me.SwButtonCustom47.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom47.TabIndex = 205
        Me.SwButtonCustom47.UseVisualStyleBackColor = False
        Me.SwButtonCustom47.ZButtonId = 28
        '
        'SwButtonCustom48
        '
        Me.SwButtonCustom48.AllowDrop = True
        Me.SwButtonCustom48.BackColor = System.Drawing.Color.Transparent
        Me.SwButtonCustom48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SwButtonCustom48.Location = New System.Drawing.Point(480, 280)
        Me.SwButtonCustom48.Name = "SwButtonCustom48"
        Me.SwButtonCustom48.Size = New System.Drawing.Size(128, 64)
        Me.SwButtonCustom48.TabIndex = 204
        Me.SwButtonCustom48.UseVisualStyleBackColor = False
        Me.SwButtonCustom48.ZButtonId = 29
        '
        'CustomScreenContext
        '
        Me.CustomScreenContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCopy, Me.miPaste})
        Me.CustomScreenContext.Name = "ContextMenuStrip"
        Me.CustomScreenContext.Size = New System.Drawing.Size(103, 48)
        '
        'miCopy
        '
        Me.miCopy.Name = "miCopy"
        Me.miCopy.Size = New System.Drawing.Size(102, 22)
        Me.miCopy.Text = "Copy"
        '
        'miPaste
        '
        Me.miPaste.Name = "miPaste"
        Me.miPaste.Size = New System.Drawing.Size(102, 22)
        Me.miPaste.Text = "Paste"
        '
        'tLeftClickHold
        '
        Me.tLeftClickHold.Interval = 300
        '
        'CustomScreenEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(878, 556)
        Me.Controls.Add(Me.SwButtonCustom1)
        Me.Controls.Add(Me.SwButtonCustom24)
        Me.Controls.Add(Me.SwButtonCustom25)
        Me.Controls.Add(Me.SwButtonCustom26)
        Me.Controls.Add(Me.SwButtonCustom27)
        Me.Controls.Add(Me.SwButtonCustom28)
        Me.Controls.Add(Me.SwButtonCustom29)
        Me.Controls.Add(Me.SwButtonCustom30)
        Me.Controls.Add(Me.SwButtonCustom31)
        Me.Controls.Add(Me.SwButtonCustom32)
        Me.Controls.Add(Me.SwButtonCustom33)
        Me.Controls.Add(Me.SwButtonCustom34)
        Me.Controls.Add(Me.SwButtonCustom35)
        Me.Controls.Add(Me.SwButtonCustom36)
        Me.Controls.Add(Me.SwButtonCustom37)
        Me.Controls.Add(Me.SwButtonCustom38)
        Me.Controls.Add(Me.SwButtonCustom39)
        Me.Controls.Add(Me.SwButtonCustom42)
        Me.Controls.Add(Me.SwButtonCustom43)
        Me.Controls.Add(Me.SwButtonCustom44)
        Me.Controls.Add(Me.SwButtonCustom45)
        Me.Controls.Add(Me.SwButtonCustom46)
        Me.Controls.Add(Me.SwButtonCustom47)
        Me.Controls.Add(Me.SwButtonCustom48)
        Me.Controls.Add(Me.SwButtonCustom2)
        Me.Controls.Add(Me.SwButtonCustom3)
        Me.Controls.Add(Me.SwButtonCustom4)
        Me.Controls.Add(Me.SwButtonCustom5)
        Me.Controls.Add(Me.SwButtonCustom6)
        Me.Controls.Add(Me.SwButtonCustom7)
        Me.Controls.Add(Me.SwButtonCustom8)
        Me.Controls.Add(Me.SwButtonCustom9)
        Me.Controls.Add(Me.SwButtonCustom10)
        Me.Controls.Add(Me.SwButtonCustom11)
        Me.Controls.Add(Me.SwButtonCustom12)
        Me.Controls.Add(Me.SwButtonCustom13)
        Me.Controls.Add(Me.SwButtonCustom14)
        Me.Controls.Add(Me.SwButtonCustom15)
        Me.Controls.Add(Me.SwButtonCustom16)
        Me.Controls.Add(Me.SwButtonCustom17)
        Me.Controls.Add(Me.SwButtonCustom18)
        Me.Controls.Add(Me.SwButtonCustom19)
        Me.Controls.Add(Me.SwButtonCustom20)
        Me.Controls.Add(Me.SwButtonCustom21)
        Me.Controls.Add(Me.SwButtonCustom22)
        Me.Controls.Add(Me.SwButtonCustom23)
        Me.Controls.Add(Me.SwButtonCustom40)
        Me.Controls.Add(Me.SwButtonCustom41)
        Me.Name = "CustomScreenEdit"
        Me.Text = "CustomScreenEdit"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom41, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom40, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom23, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom22, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom21, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom20, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom19, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom18, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom17, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom16, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom15, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom14, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom13, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom12, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom11, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom10, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom9, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom8, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom7, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom6, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom5, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom4, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom3, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom2, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom48, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom47, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom46, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom45, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom44, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom43, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom42, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom39, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom38, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom37, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom36, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom35, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom34, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom33, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom32, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom31, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom30, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom29, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom28, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom27, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom26, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom25, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom24, 0)
        Me.Controls.SetChildIndex(Me.SwButtonCustom1, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomScreenContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


#End Region

End Class
