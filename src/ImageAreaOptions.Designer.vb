<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageAreaOptions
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
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvAreaOptions As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbAreaOptions As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents txtDiscipline As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtImageArea As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvAreaOptions = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.pbAreaOptions = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.txtDiscipline = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtImageArea = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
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
        Me.pnlStandard.Controls.Add(Me.pbAreaOptions)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbAreaOptions, 0)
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
        'lvAreaOptions
        '
        Me.lvAreaOptions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvAreaOptions.FullRowSelect = True
        Me.lvAreaOptions.GridLines = True
        Me.lvAreaOptions.HideSelection = False
        Me.lvAreaOptions.Location = New System.Drawing.Point(88, 72)
        Me.lvAreaOptions.MultiSelect = False
        Me.lvAreaOptions.Name = "lvAreaOptions"
        Me.lvAreaOptions.Size = New System.Drawing.Size(528, 256)
        Me.lvAreaOptions.TabIndex = 2
        Me.lvAreaOptions.View = System.Windows.Forms.View.Details
        Me.lvAreaOptions.ZAllowDelete = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Options"
        Me.ColumnHeader2.Width = 502
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'pbAreaOptions
        '
        Me.pbAreaOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbAreaOptions.Location = New System.Drawing.Point(8, 248)
        Me.pbAreaOptions.Name = "pbAreaOptions"
        Me.pbAreaOptions.TabIndex = 5
        Me.pbAreaOptions.Text = "Option Types"
        '
        'txtDiscipline
        '
        Me.txtDiscipline.Location = New System.Drawing.Point(176, 8)
        Me.txtDiscipline.MaxLength = 50
        Me.txtDiscipline.Name = "txtDiscipline"
        Me.txtDiscipline.ReadOnly = True
        Me.txtDiscipline.Size = New System.Drawing.Size(440, 24)
        Me.txtDiscipline.TabIndex = 23
        Me.txtDiscipline.Text = ""
        Me.txtDiscipline.Z_Val_FieldReference = Nothing
        Me.txtDiscipline.Z_Val_MaskEdit = ""
        Me.txtDiscipline.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtDiscipline.Z_Val_Required = False
        Me.txtDiscipline.Z_Val_ShowErrorIcon = False
        Me.txtDiscipline.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtDiscipline.Z_Val_ValidText = Nothing
        Me.txtDiscipline.ZColumnName = ""
        Me.txtDiscipline.ZControlId = 0
        Me.txtDiscipline.ZDataType = Nothing
        Me.txtDiscipline.ZIsKey = False
        Me.txtDiscipline.ZNotesMiscKey = False
        Me.txtDiscipline.ZScreenPartId = 0
        Me.txtDiscipline.ZTableName = Nothing
        '
        'SwLabel4
        '
        Me.SwLabel4.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel4.Location = New System.Drawing.Point(88, 8)
        Me.SwLabel4.Name = "SwLabel4"
        Me.SwLabel4.TabIndex = 22
        Me.SwLabel4.Text = "Discipline:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtImageArea
        '
        Me.txtImageArea.Location = New System.Drawing.Point(176, 40)
        Me.txtImageArea.MaxLength = 50
        Me.txtImageArea.Name = "txtImageArea"
        Me.txtImageArea.ReadOnly = True
        Me.txtImageArea.Size = New System.Drawing.Size(440, 24)
        Me.txtImageArea.TabIndex = 25
        Me.txtImageArea.Text = ""
        Me.txtImageArea.Z_Val_FieldReference = Nothing
        Me.txtImageArea.Z_Val_MaskEdit = ""
        Me.txtImageArea.Z_Val_RegExPattern = CType(0, Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes)
        Me.txtImageArea.Z_Val_Required = False
        Me.txtImageArea.Z_Val_ShowErrorIcon = False
        Me.txtImageArea.Z_Val_ValidationMode = CType(0, Melralin.Solutions.swWindowControls.swTextBox.ValidationModes)
        Me.txtImageArea.Z_Val_ValidText = Nothing
        Me.txtImageArea.ZColumnName = ""
        Me.txtImageArea.ZControlId = 0
        Me.txtImageArea.ZDataType = Nothing
        Me.txtImageArea.ZIsKey = False
        Me.txtImageArea.ZNotesMiscKey = False
        Me.txtImageArea.ZScreenPartId = 0
        Me.txtImageArea.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 40)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.TabIndex = 24
        Me.SwLabel1.Text = "Area:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageAreaOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(626, 342)
        Me.Controls.Add(Me.txtImageArea)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.txtDiscipline)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.lvAreaOptions)
        Me.Name = "ImageAreaOptions"
        Me.Text = "Area Options"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvAreaOptions, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.txtDiscipline, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.txtImageArea, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
