Partial Class ImageOptionTypes
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbNew As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvOptionTypes As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbLanguage As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbCopyTo As Melralin.Solutions.swWindowControls.swButtonGeneric
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvOptionTypes = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Description = New System.Windows.Forms.ColumnHeader
        Me.pbCopyTo = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbLanguage = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbLanguage)
        Me.pnlStandard.Controls.Add(Me.pbCopyTo)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Size = New System.Drawing.Size(80, 528)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbCopyTo, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbLanguage, 0)
        '
        'pbEdit
        '
        Me.pbEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbEdit.Location = New System.Drawing.Point(8, 184)
        Me.pbEdit.Name = "pbEdit"
        Me.pbEdit.Size = New System.Drawing.Size(64, 64)
        Me.pbEdit.TabIndex = 6
        Me.pbEdit.Text = "Edit"
        Me.pbEdit.ZControlId = 0
        '
        'pbNew
        '
        Me.pbNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbNew.Location = New System.Drawing.Point(8, 112)
        Me.pbNew.Name = "pbNew"
        Me.pbNew.Size = New System.Drawing.Size(64, 64)
        Me.pbNew.TabIndex = 5
        Me.pbNew.Text = "New"
        Me.pbNew.ZControlId = 0
        '
        'lvOptionTypes
        '
        Me.lvOptionTypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.Description})
        Me.lvOptionTypes.FullRowSelect = True
        Me.lvOptionTypes.GridLines = True
        Me.lvOptionTypes.HideSelection = False
        Me.lvOptionTypes.Location = New System.Drawing.Point(88, 24)
        Me.lvOptionTypes.MultiSelect = False
        Me.lvOptionTypes.Name = "lvOptionTypes"
        Me.lvOptionTypes.Size = New System.Drawing.Size(600, 496)
        Me.lvOptionTypes.TabIndex = 2
        Me.lvOptionTypes.UseCompatibleStateImageBehavior = False
        Me.lvOptionTypes.View = System.Windows.Forms.View.Details
        Me.lvOptionTypes.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 161
        '
        'Description
        '
        Me.Description.Text = "Description"
        Me.Description.Width = 408
        '
        'pbCopyTo
        '
        Me.pbCopyTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbCopyTo.Location = New System.Drawing.Point(8, 312)
        Me.pbCopyTo.Name = "pbCopyTo"
        Me.pbCopyTo.Size = New System.Drawing.Size(64, 64)
        Me.pbCopyTo.TabIndex = 7
        Me.pbCopyTo.Text = "Copy To"
        Me.pbCopyTo.ZControlId = 0
        '
        'pbLanguage
        '
        Me.pbLanguage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbLanguage.Location = New System.Drawing.Point(8, 382)
        Me.pbLanguage.Name = "pbLanguage"
        Me.pbLanguage.Size = New System.Drawing.Size(64, 64)
        Me.pbLanguage.TabIndex = 8
        Me.pbLanguage.Text = "Lang"
        Me.pbLanguage.Visible = False
        Me.pbLanguage.ZControlId = 0
        '
        'ImageOptionTypes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(698, 528)
        Me.Controls.Add(Me.lvOptionTypes)
        Me.Name = "ImageOptionTypes"
        Me.Text = "ImageOptionTypes"
        Me.Controls.SetChildIndex(Me.lvOptionTypes, 0)
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
