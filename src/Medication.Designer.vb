Partial Class Medication

    Private components As System.ComponentModel.IContainer
    Friend WithEvents pbEdit As melralin.solutions.swWindowControls.swButtonGeneric
    Friend WithEvents pbNew As melralin.solutions.swWindowControls.swButtonGeneric
    Friend WithEvents fgMedicationList As C1.Win.C1FlexGrid.C1FlexGrid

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
    'Do not modify the following code by using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pbEdit = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.pbNew = New melralin.solutions.swWindowControls.swButtonGeneric
        Me.fgMedicationList = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.pnlStandard.SuspendLayout()
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgMedicationList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swButtonClose
        '
        Me.swButtonClose.Name = "swButtonClose"
        '
        'pnlStandard
        '
        Me.pnlStandard.Controls.Add(Me.pbEdit)
        Me.pnlStandard.Controls.Add(Me.pbNew)
        Me.pnlStandard.Name = "pnlStandard"
        Me.pnlStandard.Size = New System.Drawing.Size(80, 492)
        Me.pnlStandard.Controls.SetChildIndex(Me.swButtonClose, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbNew, 0)
        Me.pnlStandard.Controls.SetChildIndex(Me.pbEdit, 0)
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
        'fgMedicationList
        '
        Me.fgMedicationList.BackColor = System.Drawing.SystemColors.Window
        Me.fgMedicationList.ColumnInfo = "10,0,0,0,0,115,Columns:0{Visible:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Width:78;Caption:""RxNorm Code"";Visible:False;DataType:System.String;TextAlign" & _
        ":LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:210;Caption:""Medication "";TextAlign:LeftTop;}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Width:101;Capt" & _
        "ion:""Strength"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{Width:107;Caption:""Dose"";TextAlign:LeftTop;}" & Global.Microsoft.VisualBasic.ChrW(9) & "5{Width:9" & _
        "0;Caption:""Form"";TextAlign:LeftTop;}" & Global.Microsoft.VisualBasic.ChrW(9) & "6{Width:102;Caption:""Route"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "7{Width:136;C" & _
        "aption:""Frequency"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "8{Caption:""Status"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "9{Caption:""Generic Name"";Visib" & _
        "le:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgMedicationList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgMedicationList.ExtendLastCol = True
        Me.fgMedicationList.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgMedicationList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fgMedicationList.Location = New System.Drawing.Point(80, 0)
        Me.fgMedicationList.Name = "fgMedicationList"
        Me.fgMedicationList.Rows.Count = 1
        Me.fgMedicationList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fgMedicationList.Size = New System.Drawing.Size(866, 492)
        Me.fgMedicationList.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{Font:Microsoft Sans Serif, 12pt;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixe" & _
        "d{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:Highligh" & _
        "tText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Bei" & _
        "ge;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:White;Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{Back" & _
        "Color:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal0{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal2{BackColor:ControlDarkDark;ForeColor:Whit" & _
        "e;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal4{BackColor:Contr" & _
        "olDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgMedicationList.TabIndex = 9
        '
        'Medication
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(946, 492)
        Me.Controls.Add(Me.fgMedicationList)
        Me.Name = "Medication"
        Me.Text = "Medication"
        Me.Controls.SetChildIndex(Me.pnlStandard, 0)
        Me.Controls.SetChildIndex(Me.fgMedicationList, 0)
        Me.pnlStandard.ResumeLayout(False)
        CType(Me.myDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgMedicationList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
