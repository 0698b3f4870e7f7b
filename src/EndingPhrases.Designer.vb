Partial Class EndingPhrases
	Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

	Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents lvEndingPhrases As Melralin.Solutions.swWindowControls.swListView
	Friend WithEvents pbTypes As Melralin.Solutions.swWindowControls.swButtonGeneric
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'Clean up any resources being used.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If

		MyBase.Dispose(disposing)
	End Sub 

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
           Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
           Me.lvEndingPhrases = New Melralin.Solutions.swWindowControls.swListView
           Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
           Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
           Me.pbTypes = New Melralin.Solutions.swWindowControls.swButtonGeneric
           Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
           Me.pnlStandard.SuspendLayout()
           CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.SuspendLayout()
           '
           'pnlStandard
           '
           Me.pnlStandard.Controls.Add(Me.pbTypes)
           Me.pnlStandard.Controls.Add(Me.pbEdit)
           Me.pnlStandard.Name = "pnlStandard"
           Me.pnlStandard.Size = New System.Drawing.Size(80, 256)
           Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
           Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
           Me.pnlStandard.Controls.SetChildIndex(Me.pbTypes, 0)
           '
           'swButtonClose
           '
           Me.swButtonClose.Name = "swButtonClose"
           '
           'pbEdit
           '
           Me.pbEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
           Me.pbEdit.Location = New System.Drawing.Point(8, 104)
           Me.pbEdit.Name = "pbEdit"
           Me.pbEdit.TabIndex = 4
           Me.pbEdit.Text = "Edit"
           '
           'lvEndingPhrases
           '
           Me.lvEndingPhrases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
           Me.lvEndingPhrases.FullRowSelect = True
           Me.lvEndingPhrases.GridLines = True
           Me.lvEndingPhrases.HideSelection = False
           Me.lvEndingPhrases.Location = New System.Drawing.Point(88, 7)
           Me.lvEndingPhrases.MultiSelect = False
           Me.lvEndingPhrases.Name = "lvEndingPhrases"
           Me.lvEndingPhrases.Size = New System.Drawing.Size(416, 241)
           Me.lvEndingPhrases.TabIndex = 2
           Me.lvEndingPhrases.View = System.Windows.Forms.View.Details
           Me.lvEndingPhrases.ZAllowDelete = False
           '
           'ColumnHeader1
           '
           Me.ColumnHeader1.Width = 0
           '
           'ColumnHeader2
           '
           Me.ColumnHeader2.Text = "Narrative Ending Types"
           Me.ColumnHeader2.Width = 395
           '
           'pbTypes
           '
           Me.pbTypes.FlatStyle = System.Windows.Forms.FlatStyle.System
           Me.pbTypes.Location = New System.Drawing.Point(8, 176)
           Me.pbTypes.Name = "pbTypes"
           Me.pbTypes.TabIndex = 5
           Me.pbTypes.Text = "Types"
           '
           'ColumnHeader3
           '
           Me.ColumnHeader3.Width = 0
           '
           'EndingPhrases
           '
           Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
           Me.CancelButton = Nothing
           Me.ClientSize = New System.Drawing.Size(512, 256)
           Me.Controls.Add(Me.lvEndingPhrases)
           Me.Name = "EndingPhrases"
           Me.Text = "Narrative Ending Phrases"
           Me.Controls.SetChildIndex(Me.pnlStandard, 0)
           Me.Controls.SetChildIndex(Me.lvEndingPhrases, 0)
           Me.pnlStandard.ResumeLayout(False)
           CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
           Me.ResumeLayout(False)

       End Sub

End Class
