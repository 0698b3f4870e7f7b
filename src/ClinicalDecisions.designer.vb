Partial Class ClinicalDecisions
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
    Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbNew As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvDecisionList As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbAssign As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvDecisionList = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.pbAssign = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbAssign)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbAssign, 0)
        '
        'pbEdit
        '
        Me.pbEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbEdit.Location = New System.Drawing.Point(8, 175)
        Me.pbEdit.Name = "pbEdit"
        Me.pbEdit.Size = New System.Drawing.Size(64, 64)
        Me.pbEdit.TabIndex = 6
        Me.pbEdit.Text = "Edit"
        Me.pbEdit.ZControlId = 0
        '
        'pbNew
        '
        Me.pbNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbNew.Location = New System.Drawing.Point(8, 103)
        Me.pbNew.Name = "pbNew"
        Me.pbNew.Size = New System.Drawing.Size(64, 64)
        Me.pbNew.TabIndex = 5
        Me.pbNew.Text = "New"
        Me.pbNew.ZControlId = 0
        '
        'lvDecisionList
        '
        Me.lvDecisionList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader1})
        Me.lvDecisionList.FullRowSelect = True
        Me.lvDecisionList.GridLines = True
        Me.lvDecisionList.HideSelection = False
        Me.lvDecisionList.Location = New System.Drawing.Point(88, 7)
        Me.lvDecisionList.MultiSelect = False
        Me.lvDecisionList.Name = "lvDecisionList"
        Me.lvDecisionList.Size = New System.Drawing.Size(416, 328)
        Me.lvDecisionList.TabIndex = 7
        Me.lvDecisionList.UseCompatibleStateImageBehavior = False
        Me.lvDecisionList.View = System.Windows.Forms.View.Details
        Me.lvDecisionList.ZAllowDelete = False
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "DecisionId"
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Decision Names"
        Me.ColumnHeader9.Width = 329
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Status"
        Me.ColumnHeader1.Width = 69
        '
        'pbAssign
        '
        Me.pbAssign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbAssign.Location = New System.Drawing.Point(8, 271)
        Me.pbAssign.Name = "pbAssign"
        Me.pbAssign.Size = New System.Drawing.Size(64, 64)
        Me.pbAssign.TabIndex = 7
        Me.pbAssign.Text = "Assign"
        Me.pbAssign.ZControlId = 0
        '
        'ClinicalDecisions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(514, 342)
        Me.Controls.Add(Me.lvDecisionList)
        Me.Name = "ClinicalDecisions"
        Me.Text = "Clinical Decisions"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvDecisionList, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
