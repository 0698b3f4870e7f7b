<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageDiscipline
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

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

    Friend WithEvents pbEdit As melralin.solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbNew As melralin.solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvImage As melralin.solutions.swWindowControls.swListView
    Friend WithEvents pbImageAreas As melralin.solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbConfigTypes As melralin.solutions.swWindowControls.swButtonGeneric
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.lvImage = New melralin.solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.pbImageAreas = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.pbConfigTypes = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbConfigTypes)
        Me.pnlStandard.Controls.Add(Me.pbImageAreas)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 392)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbImageAreas, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbConfigTypes, 0)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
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
        'lvImage
        '
        Me.lvImage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvImage.FullRowSelect = True
        Me.lvImage.GridLines = True
        Me.lvImage.HideSelection = False
        Me.lvImage.Location = New System.Drawing.Point(88, 7)
        Me.lvImage.MultiSelect = False
        Me.lvImage.Name = "lvImage"
        Me.lvImage.Size = New System.Drawing.Size(528, 377)
        Me.lvImage.TabIndex = 2
        Me.lvImage.View = System.Windows.Forms.View.Details
        Me.lvImage.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Discipline"
        Me.ColumnHeader2.Width = 502
        '
        'pbImageAreas
        '
        Me.pbImageAreas.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbImageAreas.Location = New System.Drawing.Point(8, 248)
        Me.pbImageAreas.Name = "pbImageAreas"
        Me.pbImageAreas.TabIndex = 5
        Me.pbImageAreas.Text = "Areas"
        '
        'pbConfigTypes
        '
        Me.pbConfigTypes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbConfigTypes.Location = New System.Drawing.Point(8, 320)
        Me.pbConfigTypes.Name = "pbConfigTypes"
        Me.pbConfigTypes.TabIndex = 8
        Me.pbConfigTypes.Text = "Config Types"
        '
        'ImageDiscipline
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(626, 392)
        Me.Controls.Add(Me.lvImage)
        Me.Name = "ImageDiscipline"
        Me.Text = "Disciplines"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvImage, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
