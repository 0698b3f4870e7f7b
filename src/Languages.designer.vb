<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Languages
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents pbNew As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents lvLanguages As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents btnDown As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUp As Melralin.Solutions.swWindowControls.swButtonGeneric
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Languages))
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvLanguages = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.btnDown = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.btnUp = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.btnDown)
        Me.pnlStandard.Controls.Add(Me.btnUp)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Size = New System.Drawing.Size(80, 440)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.btnUp, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.btnDown, 0)
        '
        'pbEdit
        '
        Me.pbEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbEdit.Location = New System.Drawing.Point(8, 175)
        Me.pbEdit.Name = "pbEdit"
        Me.pbEdit.Size = New System.Drawing.Size(64, 64)
        Me.pbEdit.TabIndex = 4
        Me.pbEdit.Text = "Edit"
        Me.pbEdit.ZControlId = 0
        '
        'pbNew
        '
        Me.pbNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbNew.Location = New System.Drawing.Point(8, 103)
        Me.pbNew.Name = "pbNew"
        Me.pbNew.Size = New System.Drawing.Size(64, 64)
        Me.pbNew.TabIndex = 3
        Me.pbNew.Text = "New"
        Me.pbNew.Visible = False
        Me.pbNew.ZControlId = 0
        '
        'lvLanguages
        '
        Me.lvLanguages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader3})
        Me.lvLanguages.FullRowSelect = True
        Me.lvLanguages.GridLines = True
        Me.lvLanguages.HideSelection = False
        Me.lvLanguages.Location = New System.Drawing.Point(86, 8)
        Me.lvLanguages.MultiSelect = False
        Me.lvLanguages.Name = "lvLanguages"
        Me.lvLanguages.Size = New System.Drawing.Size(584, 424)
        Me.lvLanguages.TabIndex = 2
        Me.lvLanguages.UseCompatibleStateImageBehavior = False
        Me.lvLanguages.View = System.Windows.Forms.View.Details
        Me.lvLanguages.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "languageId"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 367
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ISO Code"
        Me.ColumnHeader4.Width = 114
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Status"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "seqno"
        Me.ColumnHeader3.Width = 0
        '
        'btnDown
        '
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDown.Location = New System.Drawing.Point(8, 352)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(64, 48)
        Me.btnDown.TabIndex = 10
        Me.btnDown.Text = "Down"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDown.ZControlId = 0
        '
        'btnUp
        '
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUp.Location = New System.Drawing.Point(8, 296)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(64, 48)
        Me.btnUp.TabIndex = 9
        Me.btnUp.Text = "Up"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUp.ZControlId = 0
        '
        'Languages
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(682, 440)
        Me.Controls.Add(Me.lvLanguages)
        Me.Name = "Languages"
        Me.Text = "Languages"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvLanguages, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
