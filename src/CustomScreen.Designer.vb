Partial Class CustomScreen
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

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
    Friend WithEvents lvScreens As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvScreens = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        '
        'pbEdit
        '
        Me.pbEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbEdit.Location = New System.Drawing.Point(8, 139)
        Me.pbEdit.Name = "pbEdit"
        Me.pbEdit.Size = New System.Drawing.Size(64, 64)
        Me.pbEdit.TabIndex = 5
        Me.pbEdit.Text = "Edit"
        Me.pbEdit.ZControlId = 0
        '
        'lvScreens
        '
        Me.lvScreens.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvScreens.FullRowSelect = True
        Me.lvScreens.GridLines = True
        Me.lvScreens.HideSelection = False
        Me.lvScreens.Location = New System.Drawing.Point(96, 8)
        Me.lvScreens.MultiSelect = False
        Me.lvScreens.Name = "lvScreens"
        Me.lvScreens.Size = New System.Drawing.Size(480, 328)
        Me.lvScreens.TabIndex = 3
        Me.lvScreens.UseCompatibleStateImageBehavior = False
        Me.lvScreens.View = System.Windows.Forms.View.Details
        Me.lvScreens.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Screen"
        Me.ColumnHeader2.Width = 410
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Id"
        Me.ColumnHeader3.Width = 41
        '
        'CustomScreen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(582, 342)
        Me.Controls.Add(Me.lvScreens)
        Me.Name = "CustomScreen"
        Me.Text = "Custom Screen"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvScreens, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
