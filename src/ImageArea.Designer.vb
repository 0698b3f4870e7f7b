<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageArea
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
    Friend WithEvents pbLanguage As Melralin.Solutions.swWindowControls.swButtonGeneric

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbEdit = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.lvImageArea = New Melralin.Solutions.swWindowControls.swListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.pbAreaOptions = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.txtDiscipline = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel4 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pbCopy = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pbLanguage = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbLanguage)
        Me.pnlStandard.Controls.Add(Me.pbCopy)
        Me.pnlStandard.Controls.Add(Me.pbAreaOptions)
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Size = New System.Drawing.Size(80, 394)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbAreaOptions, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbCopy, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbLanguage, 0)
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
        Me.pbNew.ZControlId = 0
        '
        'lvImageArea
        '
        Me.lvImageArea.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvImageArea.FullRowSelect = True
        Me.lvImageArea.GridLines = True
        Me.lvImageArea.HideSelection = False
        Me.lvImageArea.Location = New System.Drawing.Point(88, 40)
        Me.lvImageArea.MultiSelect = False
        Me.lvImageArea.Name = "lvImageArea"
        Me.lvImageArea.Size = New System.Drawing.Size(528, 344)
        Me.lvImageArea.TabIndex = 2
        Me.lvImageArea.UseCompatibleStateImageBehavior = False
        Me.lvImageArea.View = System.Windows.Forms.View.Details
        Me.lvImageArea.ZAllowDelete = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Area"
        Me.ColumnHeader2.Width = 502
        '
        'pbAreaOptions
        '
        Me.pbAreaOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbAreaOptions.Location = New System.Drawing.Point(8, 248)
        Me.pbAreaOptions.Name = "pbAreaOptions"
        Me.pbAreaOptions.Size = New System.Drawing.Size(64, 64)
        Me.pbAreaOptions.TabIndex = 5
        Me.pbAreaOptions.Text = "Area Options"
        Me.pbAreaOptions.ZControlId = 0
        '
        'txtDiscipline
        '
        Me.txtDiscipline.Location = New System.Drawing.Point(176, 8)
        Me.txtDiscipline.MaxLength = 50
        Me.txtDiscipline.Name = "txtDiscipline"
        Me.txtDiscipline.ReadOnly = True
        Me.txtDiscipline.Size = New System.Drawing.Size(440, 24)
        Me.txtDiscipline.TabIndex = 23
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
        Me.SwLabel4.Size = New System.Drawing.Size(100, 23)
        Me.SwLabel4.TabIndex = 22
        Me.SwLabel4.Text = "Discipline:"
        Me.SwLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel4.ZControlId = 0
        '
        'pbCopy
        '
        Me.pbCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbCopy.Location = New System.Drawing.Point(8, 120)
        Me.pbCopy.Name = "pbCopy"
        Me.pbCopy.Size = New System.Drawing.Size(64, 64)
        Me.pbCopy.TabIndex = 6
        Me.pbCopy.Text = "Copy"
        Me.pbCopy.ZControlId = 0
        '
        'pbLanguage
        '
        Me.pbLanguage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbLanguage.Location = New System.Drawing.Point(8, 320)
        Me.pbLanguage.Name = "pbLanguage"
        Me.pbLanguage.Size = New System.Drawing.Size(64, 64)
        Me.pbLanguage.TabIndex = 7
        Me.pbLanguage.Text = "Lang"
        Me.pbLanguage.Visible = False
        Me.pbLanguage.ZControlId = 0
        '
        'ImageArea
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(626, 394)
        Me.Controls.Add(Me.txtDiscipline)
        Me.Controls.Add(Me.SwLabel4)
        Me.Controls.Add(Me.lvImageArea)
        Me.Name = "ImageArea"
        Me.Text = "Discipline Areas"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lvImageArea, 0)
        Me.Controls.SetChildIndex(Me.SwLabel4, 0)
        Me.Controls.SetChildIndex(Me.txtDiscipline, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbEdit As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbNew As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvImageArea As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbAreaOptions As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents txtDiscipline As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents pbCopy As Melralin.Solutions.swWindowControls.swButtonGeneric
End Class
