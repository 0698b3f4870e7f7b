Option Strict Off
Option Explicit On
Partial Class ExerciseAreas
#Region "Windows Form Designer generated code "
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvProtocolArea As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDown As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents btnUp As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents cbSequencing As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents pbMapping As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ExerciseAreas))
		Me.lvProtocolArea = New Melralin.Solutions.swWindowControls.swListView
		Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
		Me.btnDown = New Melralin.Solutions.swWindowControls.swButtonGeneric
		Me.btnUp = New Melralin.Solutions.swWindowControls.swButtonGeneric
		Me.pbMapping = New Melralin.Solutions.swWindowControls.swButtonGeneric
		Me.cbSequencing = New Melralin.Solutions.swWindowControls.swCheckBox
		Me.pnlStandard.SuspendLayout()
		CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnlStandard
		'
		Me.pnlStandard.Controls.Add(Me.pbMapping)
		Me.pnlStandard.Controls.Add(Me.btnDown)
		Me.pnlStandard.Controls.Add(Me.btnUp)
		Me.pnlStandard.Name = "pnlStandard"
		Me.pnlStandard.Size = New System.Drawing.Size(80, 440)
		Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
		Me.pnlStandard.Controls.SetChildIndex(Me.btnUp, 0)
		Me.pnlStandard.Controls.SetChildIndex(Me.btnDown, 0)
		Me.pnlStandard.Controls.SetChildIndex(Me.pbMapping, 0)
		'
		'swButtonClose
		'
		Me.swButtonClose.Name = "swButtonClose"
		'
		'lvProtocolArea
		'
		Me.lvProtocolArea.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
		Me.lvProtocolArea.FullRowSelect = True
		Me.lvProtocolArea.GridLines = True
		Me.lvProtocolArea.HideSelection = False
		Me.lvProtocolArea.Location = New System.Drawing.Point(88, 40)
		Me.lvProtocolArea.MultiSelect = False
		Me.lvProtocolArea.Name = "lvProtocolArea"
		Me.lvProtocolArea.Size = New System.Drawing.Size(560, 392)
		Me.lvProtocolArea.TabIndex = 2
		Me.lvProtocolArea.View = System.Windows.Forms.View.Details
		Me.lvProtocolArea.ZAllowDelete = False
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Width = 0
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "Area"
		Me.ColumnHeader2.Width = 364
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "Protocols Assigned?"
		Me.ColumnHeader3.Width = 165
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "sequence"
		Me.ColumnHeader4.Width = 0
		'
		'btnDown
		'
		Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
		Me.btnDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnDown.Location = New System.Drawing.Point(8, 208)
		Me.btnDown.Name = "btnDown"
		Me.btnDown.Size = New System.Drawing.Size(64, 48)
		Me.btnDown.TabIndex = 12
		Me.btnDown.Text = "Down"
		Me.btnDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'btnUp
		'
		Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
		Me.btnUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnUp.Location = New System.Drawing.Point(8, 152)
		Me.btnUp.Name = "btnUp"
		Me.btnUp.Size = New System.Drawing.Size(64, 48)
		Me.btnUp.TabIndex = 11
		Me.btnUp.Text = "Up"
		Me.btnUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'pbMapping
		'
		Me.pbMapping.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.pbMapping.Location = New System.Drawing.Point(8, 304)
		Me.pbMapping.Name = "pbMapping"
		Me.pbMapping.TabIndex = 13
		Me.pbMapping.Text = "Mapping"
		'
		'cbSequencing
		'
		Me.cbSequencing.BackColor = System.Drawing.Color.Transparent
		Me.cbSequencing.Location = New System.Drawing.Point(88, 8)
		Me.cbSequencing.Name = "cbSequencing"
		Me.cbSequencing.Size = New System.Drawing.Size(560, 24)
		Me.cbSequencing.TabIndex = 9
		Me.cbSequencing.Text = "Enable Up && Down arrows for sequencing"
		Me.cbSequencing.ZCheckedColor = 0
		Me.cbSequencing.ZColumnName = ""
		Me.cbSequencing.ZControlId = 0
		Me.cbSequencing.ZDatabaseValue = Nothing
		Me.cbSequencing.ZIsKey = False
		Me.cbSequencing.ZSaveValue = "Y"
		Me.cbSequencing.ZTableName = Nothing
		'
		'ExerciseAreas
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
		Me.CancelButton = Nothing
		Me.ClientSize = New System.Drawing.Size(658, 440)
		Me.Controls.Add(Me.cbSequencing)
		Me.Controls.Add(Me.lvProtocolArea)
		Me.Name = "ExerciseAreas"
		Me.Text = "Protocol Areas"
		Me.Controls.SetChildIndex(Me.pnlStandard, 0)
		Me.Controls.SetChildIndex(Me.lvProtocolArea, 0)
		Me.Controls.SetChildIndex(Me.cbSequencing, 0)
		Me.pnlStandard.ResumeLayout(False)
		CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region

End Class
