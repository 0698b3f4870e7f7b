Namespace Global.melralin.solutions.chirowrite.administration

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EducationResources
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
    Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvEducation As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbLaunch As Melralin.Solutions.swWindowControls.swButtonGeneric

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvEducation = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.pbLaunch = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbLaunch)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Size = New System.Drawing.Size(80, 395)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbLaunch, 0)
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
        '
        '
        'lvEducation
        '
        Me.lvEducation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvEducation.FullRowSelect = True
        Me.lvEducation.GridLines = True
        Me.lvEducation.HideSelection = False
        Me.lvEducation.Location = New System.Drawing.Point(88, 7)
        Me.lvEducation.MultiSelect = False
        Me.lvEducation.Name = "lvEducation"
        Me.lvEducation.Size = New System.Drawing.Size(528, 381)
        Me.lvEducation.TabIndex = 2
        Me.lvEducation.UseCompatibleStateImageBehavior = False
        Me.lvEducation.View = System.Windows.Forms.View.Details
        Me.lvEducation.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 395
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Status"
        Me.ColumnHeader3.Width = 102
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'pbLaunch
        '
        Me.pbLaunch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbLaunch.Location = New System.Drawing.Point(8, 254)
        Me.pbLaunch.Name = "pbLaunch"
        Me.pbLaunch.Size = New System.Drawing.Size(64, 64)
        Me.pbLaunch.TabIndex = 5
        Me.pbLaunch.Text = "Launch"
        Me.pbLaunch.ZControlId = 0
        '
        '
        '
        'Education
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(626, 395)
        Me.Controls.Add(Me.lvEducation)
        Me.Name = "EducationResources"
        Me.Text = "External Education Resources"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvEducation, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
