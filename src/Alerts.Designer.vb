Imports Melralin.Solutions.swfrmStandard
Imports Melralin.Solutions.swWindowControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alerts
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbNew As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvAlerts As Melralin.Solutions.swWindowControls.swListView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvAlerts = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        '
        'pbEdit
        '
        Me.pbEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbEdit.Location = New System.Drawing.Point(8, 175)
        Me.pbEdit.Name = "pbEdit"
        Me.pbEdit.TabIndex = 4
        Me.pbEdit.Text = "Edit"
        '
        'pbNew
        '
        Me.pbNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbNew.Location = New System.Drawing.Point(8, 103)
        Me.pbNew.Name = "pbNew"
        Me.pbNew.TabIndex = 3
        Me.pbNew.Text = "New"
        '
        'lvAlerts
        '
        Me.lvAlerts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvAlerts.FullRowSelect = True
        Me.lvAlerts.GridLines = True
        Me.lvAlerts.HideSelection = False
        Me.lvAlerts.Location = New System.Drawing.Point(88, 7)
        Me.lvAlerts.MultiSelect = False
        Me.lvAlerts.Name = "lvAlerts"
        Me.lvAlerts.Size = New System.Drawing.Size(528, 328)
        Me.lvAlerts.TabIndex = 2
        Me.lvAlerts.View = System.Windows.Forms.View.Details
        Me.lvAlerts.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Alert Type"
        Me.ColumnHeader2.Width = 395
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Status"
        Me.ColumnHeader3.Width = 102
        '
        'Alerts
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(626, 342)
        Me.Controls.Add(Me.lvAlerts)
        Me.Name = "Alerts"
        Me.Text = "Alerts"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvAlerts, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader

End Class
