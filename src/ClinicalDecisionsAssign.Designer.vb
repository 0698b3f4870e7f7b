<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClinicalDecisionsAssign
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClinicalDecisionsAssign))
        Me.fgSecurityAssign = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.SwLabel22 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtName = New Melralin.Solutions.swWindowControls.swTextBox
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgSecurityAssign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fgSecurityAssign
        '
        Me.fgSecurityAssign.ColumnInfo = resources.GetString("fgSecurityAssign.ColumnInfo")
        Me.fgSecurityAssign.ExtendLastCol = True
        Me.fgSecurityAssign.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgSecurityAssign.Location = New System.Drawing.Point(86, 51)
        Me.fgSecurityAssign.Name = "fgSecurityAssign"
        Me.fgSecurityAssign.Rows.Count = 1
        Me.fgSecurityAssign.Rows.DefaultSize = 25
        Me.fgSecurityAssign.Size = New System.Drawing.Size(575, 279)
        Me.fgSecurityAssign.StyleInfo = resources.GetString("fgSecurityAssign.StyleInfo")
        Me.fgSecurityAssign.TabIndex = 20
        '
        'SwLabel22
        '
        Me.SwLabel22.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel22.Location = New System.Drawing.Point(87, 12)
        Me.SwLabel22.Name = "SwLabel22"
        Me.SwLabel22.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel22.TabIndex = 21
        Me.SwLabel22.Text = "Rule Name:"
        Me.SwLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel22.ZControlId = 0
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(181, 12)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(480, 24)
        Me.txtName.TabIndex = 22
        Me.txtName.Z_Val_FieldReference = Nothing
        Me.txtName.Z_Val_MaskEdit = ""
        Me.txtName.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.DefaultMode
        Me.txtName.Z_Val_Required = False
        Me.txtName.Z_Val_ShowErrorIcon = False
        Me.txtName.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtName.Z_Val_ValidText = Nothing
        Me.txtName.ZColumnName = "name"
        Me.txtName.ZControlId = 0
        Me.txtName.ZDataType = Nothing
        Me.txtName.ZIsKey = False
        Me.txtName.ZNotesMiscKey = False
        Me.txtName.ZScreenPartId = 0
        Me.txtName.ZTableName = ""
        '
        'ClinicalDecisionsAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 342)
        Me.Controls.Add(Me.SwLabel22)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.fgSecurityAssign)
        Me.Name = "ClinicalDecisionsAssign"
        Me.Text = "ClinicalDecisionsAssign"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.fgSecurityAssign, 0)
        Me.Controls.SetChildIndex(Me.txtName, 0)
        Me.Controls.SetChildIndex(Me.SwLabel22, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgSecurityAssign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#Region " Declarations "

    Friend WithEvents fgSecurityAssign As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents SwLabel22 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtName As Melralin.Solutions.swWindowControls.swTextBox
#End Region

End Class
