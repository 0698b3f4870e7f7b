Partial Class ImageAreaOptionCopy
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
    Friend WithEvents pbCopy As Melralin.Solutions.swWindowControls.swButtonGeneric
    Friend WithEvents cmbFrom As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents lblWorkflowName As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cmbTo As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbCopy = New Melralin.Solutions.swWindowControls.swButtonGeneric
        Me.cmbFrom = New Melralin.Solutions.swWindowControls.swComboBox
        Me.lblWorkflowName = New Melralin.Solutions.swWindowControls.swLabel
        Me.cmbTo = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbCopy)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 168)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbCopy, 0)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'pbCopy
        '
        Me.pbCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pbCopy.Location = New System.Drawing.Point(8, 88)
        Me.pbCopy.Name = "pbCopy"
        Me.pbCopy.TabIndex = 8
        Me.pbCopy.Text = "Copy"
        '
        'cmbFrom
        '
        Me.cmbFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrom.Location = New System.Drawing.Point(200, 16)
        Me.cmbFrom.Name = "cmbFrom"
        Me.cmbFrom.Size = New System.Drawing.Size(368, 26)
        Me.cmbFrom.TabIndex = 31
        Me.cmbFrom.ZColumnName = Nothing
        Me.cmbFrom.ZComboBoxId = 0
        Me.cmbFrom.ZControlId = 0
        Me.cmbFrom.ZDataType = Nothing
        Me.cmbFrom.ZIsKey = False
        Me.cmbFrom.ZTableName = Nothing
        '
        'lblWorkflowName
        '
        Me.lblWorkflowName.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkflowName.Location = New System.Drawing.Point(88, 16)
        Me.lblWorkflowName.Name = "lblWorkflowName"
        Me.lblWorkflowName.Size = New System.Drawing.Size(104, 23)
        Me.lblWorkflowName.TabIndex = 30
        Me.lblWorkflowName.Text = "From:"
        Me.lblWorkflowName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTo
        '
        Me.cmbTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTo.Location = New System.Drawing.Point(200, 56)
        Me.cmbTo.Name = "cmbTo"
        Me.cmbTo.Size = New System.Drawing.Size(368, 26)
        Me.cmbTo.TabIndex = 33
        Me.cmbTo.ZColumnName = Nothing
        Me.cmbTo.ZComboBoxId = 0
        Me.cmbTo.ZControlId = 0
        Me.cmbTo.ZDataType = Nothing
        Me.cmbTo.ZIsKey = False
        Me.cmbTo.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Location = New System.Drawing.Point(88, 56)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(104, 23)
        Me.SwLabel1.TabIndex = 32
        Me.SwLabel1.Text = "To:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageAreaOptionCopy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(586, 168)
        Me.Controls.Add(Me.cmbTo)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.cmbFrom)
        Me.Controls.Add(Me.lblWorkflowName)
        Me.Name = "ImageAreaOptionCopy"
        Me.Text = "ImageAreaOptionCopy"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.lblWorkflowName, 0)
        Me.Controls.SetChildIndex(Me.cmbFrom, 0)
        Me.Controls.SetChildIndex(Me.SwLabel1, 0)
        Me.Controls.SetChildIndex(Me.cmbTo, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
