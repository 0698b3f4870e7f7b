<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrognosisPhrases
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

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

    Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPrognosisPhrases As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbTypes As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvPrognosisPhrases = New Melralin.Solutions.swWindowControls.swListView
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
        'lvPrognosisPhrases
        '
        Me.lvPrognosisPhrases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.lvPrognosisPhrases.FullRowSelect = True
        Me.lvPrognosisPhrases.GridLines = True
        Me.lvPrognosisPhrases.HideSelection = False
        Me.lvPrognosisPhrases.Location = New System.Drawing.Point(88, 7)
        Me.lvPrognosisPhrases.MultiSelect = False
        Me.lvPrognosisPhrases.Name = "lvPrognosisPhrases"
        Me.lvPrognosisPhrases.Size = New System.Drawing.Size(416, 241)
        Me.lvPrognosisPhrases.TabIndex = 2
        Me.lvPrognosisPhrases.View = System.Windows.Forms.View.Details
        Me.lvPrognosisPhrases.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Narrative Prognosis Types"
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
        'PrognosisPhrases
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(512, 256)
        Me.Controls.Add(Me.lvPrognosisPhrases)
        Me.Name = "PrognosisPhrases"
        Me.Text = "Narrative Prognosis Phrases"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvPrognosisPhrases, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
