<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubluxationListingEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtListing As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtSubluxationListingId As Melralin.Solutions.swWindowControls.swTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Me.txtListing = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.txtSubluxationListingId = New Melralin.Solutions.swWindowControls.swTextBox
        Me.cmbStatus = New Melralin.Solutions.swWindowControls.swComboBox
        Me.SwLabel3 = New Melralin.Solutions.swWindowControls.swLabel
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStandard
        '
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 168)
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        Me.swButtonClose.TabIndex = 1
        '
        'txtListing
        '
        Me.txtListing.Location = New System.Drawing.Point(192, 16)
        Me.txtListing.MaxLength = 30
        Me.txtListing.Name = "txtListing"
        Me.txtListing.Size = New System.Drawing.Size(216, 24)
        Me.txtListing.TabIndex = 1
        Me.txtListing.Text = ""
        Me.txtListing.Z_Val_FieldReference = Nothing
        Me.txtListing.Z_Val_MaskEdit = ""
        Me.txtListing.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtListing.Z_Val_Required = False
        Me.txtListing.Z_Val_ShowErrorIcon = False
        Me.txtListing.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtListing.Z_Val_ValidText = Nothing
        Me.txtListing.ZColumnName = "listing"
        Me.txtListing.ZControlId = 0
        Me.txtListing.ZDataType = ""
        Me.txtListing.ZIsKey = False
        Me.txtListing.ZNotesMiscKey = False
        Me.txtListing.ZScreenPartId = 0
        Me.txtListing.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Location = New System.Drawing.Point(88, 16)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.TabIndex = 0
        Me.SwLabel2.Text = "Listing:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubluxationListingId
        '
        Me.txtSubluxationListingId.Location = New System.Drawing.Point(328, 112)
        Me.txtSubluxationListingId.MaxLength = 60
        Me.txtSubluxationListingId.Name = "txtSubluxationListingId"
        Me.txtSubluxationListingId.Size = New System.Drawing.Size(112, 24)
        Me.txtSubluxationListingId.TabIndex = 5
        Me.txtSubluxationListingId.Text = ""
        Me.txtSubluxationListingId.Visible = False
        Me.txtSubluxationListingId.Z_Val_FieldReference = Nothing
        Me.txtSubluxationListingId.Z_Val_MaskEdit = ""
        Me.txtSubluxationListingId.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.None
        Me.txtSubluxationListingId.Z_Val_Required = False
        Me.txtSubluxationListingId.Z_Val_ShowErrorIcon = False
        Me.txtSubluxationListingId.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.None
        Me.txtSubluxationListingId.Z_Val_ValidText = Nothing
        Me.txtSubluxationListingId.ZColumnName = "subluxation_listing_id"
        Me.txtSubluxationListingId.ZControlId = 0
        Me.txtSubluxationListingId.ZDataType = "Number"
        Me.txtSubluxationListingId.ZIsKey = True
        Me.txtSubluxationListingId.ZNotesMiscKey = False
        Me.txtSubluxationListingId.ZScreenPartId = 0
        Me.txtSubluxationListingId.ZTableName = Nothing
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(192, 48)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(121, 26)
        Me.cmbStatus.TabIndex = 17
        Me.cmbStatus.ZColumnName = "status"
        Me.cmbStatus.ZComboBoxId = -11
        Me.cmbStatus.ZControlId = 0
        Me.cmbStatus.ZDataType = Nothing
        Me.cmbStatus.ZIsKey = False
        Me.cmbStatus.ZTableName = Nothing
        '
        'SwLabel3
        '
        Me.SwLabel3.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel3.Location = New System.Drawing.Point(88, 48)
        Me.SwLabel3.Name = "SwLabel3"
        Me.SwLabel3.Size = New System.Drawing.Size(88, 23)
        Me.SwLabel3.TabIndex = 16
        Me.SwLabel3.Text = "Status:"
        Me.SwLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubluxationListingEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.ClientSize = New System.Drawing.Size(546, 168)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.SwLabel3)
        Me.Controls.Add(Me.txtSubluxationListingId)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.txtListing)
        Me.Name = "SubluxationListingEdit"
        Me.Text = "Subluxation Listing Edit"
        Me.ZScreenId = 534
        Me.ZTableName = "subluxation_listings"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.txtListing, 0)
        Me.Controls.SetChildIndex(Me.SwLabel2, 0)
        Me.Controls.SetChildIndex(Me.txtSubluxationListingId, 0)
        Me.Controls.SetChildIndex(Me.SwLabel3, 0)
        Me.Controls.SetChildIndex(Me.cmbStatus, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
