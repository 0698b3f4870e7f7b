Partial Class WorxPhraseSubstituter
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btn1 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn2 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents btn3 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn6 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn5 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn4 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn9 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn8 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn7 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btn0 As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btnDecimal As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btnFinished As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btnClearLast As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents btnStartOver As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents txtTag As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents txtValue As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents fgItems As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1Calendar1 As C1.Win.C1Schedule.C1Calendar
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorxPhraseSubstituter))
        Me.btn1 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn2 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn3 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn6 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn5 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn4 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn9 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn8 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn7 = New Melralin.Solutions.swWindowControls.swButton
        Me.btn0 = New Melralin.Solutions.swWindowControls.swButton
        Me.btnDecimal = New Melralin.Solutions.swWindowControls.swButton
        Me.txtTag = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel1 = New Melralin.Solutions.swWindowControls.swLabel
        Me.btnFinished = New Melralin.Solutions.swWindowControls.swButton
        Me.btnClearLast = New Melralin.Solutions.swWindowControls.swButton
        Me.btnStartOver = New Melralin.Solutions.swWindowControls.swButton
        Me.txtValue = New Melralin.Solutions.swWindowControls.swTextBox
        Me.SwLabel2 = New Melralin.Solutions.swWindowControls.swLabel
        Me.fgItems = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.C1Calendar1 = New C1.Win.C1Schedule.C1Calendar
        CType(Me.fgItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Calendar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn1
        '
        Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(8, 112)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(72, 56)
        Me.btn1.TabIndex = 2
        Me.btn1.Text = "1"
        Me.btn1.ZControlId = 0
        '
        'btn2
        '
        Me.btn2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(104, 112)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(72, 56)
        Me.btn2.TabIndex = 3
        Me.btn2.Text = "2"
        Me.btn2.ZControlId = 0
        '
        'btn3
        '
        Me.btn3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(200, 112)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(72, 56)
        Me.btn3.TabIndex = 4
        Me.btn3.Text = "3"
        Me.btn3.ZControlId = 0
        '
        'btn6
        '
        Me.btn6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Location = New System.Drawing.Point(200, 184)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(72, 56)
        Me.btn6.TabIndex = 7
        Me.btn6.Text = "6"
        Me.btn6.ZControlId = 0
        '
        'btn5
        '
        Me.btn5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Location = New System.Drawing.Point(104, 184)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(72, 56)
        Me.btn5.TabIndex = 6
        Me.btn5.Text = "5"
        Me.btn5.ZControlId = 0
        '
        'btn4
        '
        Me.btn4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(8, 184)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(72, 56)
        Me.btn4.TabIndex = 5
        Me.btn4.Text = "4"
        Me.btn4.ZControlId = 0
        '
        'btn9
        '
        Me.btn9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(200, 256)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(72, 56)
        Me.btn9.TabIndex = 10
        Me.btn9.Text = "9"
        Me.btn9.ZControlId = 0
        '
        'btn8
        '
        Me.btn8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(104, 256)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(72, 56)
        Me.btn8.TabIndex = 9
        Me.btn8.Text = "8"
        Me.btn8.ZControlId = 0
        '
        'btn7
        '
        Me.btn7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Location = New System.Drawing.Point(8, 256)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(72, 56)
        Me.btn7.TabIndex = 8
        Me.btn7.Text = "7"
        Me.btn7.ZControlId = 0
        '
        'btn0
        '
        Me.btn0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Location = New System.Drawing.Point(104, 328)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(72, 56)
        Me.btn0.TabIndex = 11
        Me.btn0.Text = "0"
        Me.btn0.ZControlId = 0
        '
        'btnDecimal
        '
        Me.btnDecimal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecimal.Location = New System.Drawing.Point(200, 328)
        Me.btnDecimal.Name = "btnDecimal"
        Me.btnDecimal.Size = New System.Drawing.Size(72, 56)
        Me.btnDecimal.TabIndex = 12
        Me.btnDecimal.Text = "."
        Me.btnDecimal.ZControlId = 0
        '
        'txtTag
        '
        Me.txtTag.Enabled = False
        Me.txtTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTag.Location = New System.Drawing.Point(88, 8)
        Me.txtTag.MaxLength = 30
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(184, 26)
        Me.txtTag.TabIndex = 1
        Me.txtTag.Z_Val_FieldReference = Nothing
        Me.txtTag.Z_Val_MaskEdit = ""
        Me.txtTag.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.re_None
        Me.txtTag.Z_Val_Required = False
        Me.txtTag.Z_Val_ShowErrorIcon = False
        Me.txtTag.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.vm_None
        Me.txtTag.Z_Val_ValidText = Nothing
        Me.txtTag.ZColumnName = "first_name"
        Me.txtTag.ZControlId = 1
        Me.txtTag.ZDataType = Nothing
        Me.txtTag.ZIsKey = False
        Me.txtTag.ZNotesMiscKey = False
        Me.txtTag.ZScreenPartId = 0
        Me.txtTag.ZTableName = Nothing
        '
        'SwLabel1
        '
        Me.SwLabel1.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel1.Location = New System.Drawing.Point(8, 8)
        Me.SwLabel1.Name = "SwLabel1"
        Me.SwLabel1.Size = New System.Drawing.Size(64, 31)
        Me.SwLabel1.TabIndex = 0
        Me.SwLabel1.Text = "Tag:"
        Me.SwLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel1.ZControlId = 0
        '
        'btnFinished
        '
        Me.btnFinished.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFinished.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinished.Location = New System.Drawing.Point(144, 392)
        Me.btnFinished.Name = "btnFinished"
        Me.btnFinished.Size = New System.Drawing.Size(128, 64)
        Me.btnFinished.TabIndex = 14
        Me.btnFinished.Text = "Finished"
        Me.btnFinished.ZControlId = 0
        '
        'btnClearLast
        '
        Me.btnClearLast.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearLast.Location = New System.Drawing.Point(8, 328)
        Me.btnClearLast.Name = "btnClearLast"
        Me.btnClearLast.Size = New System.Drawing.Size(72, 56)
        Me.btnClearLast.TabIndex = 13
        Me.btnClearLast.Text = "Clear Last"
        Me.btnClearLast.ZControlId = 0
        '
        'btnStartOver
        '
        Me.btnStartOver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStartOver.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartOver.Location = New System.Drawing.Point(8, 392)
        Me.btnStartOver.Name = "btnStartOver"
        Me.btnStartOver.Size = New System.Drawing.Size(128, 64)
        Me.btnStartOver.TabIndex = 15
        Me.btnStartOver.Text = "Start Over"
        Me.btnStartOver.ZControlId = 0
        '
        'txtValue
        '
        Me.txtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.Location = New System.Drawing.Point(88, 56)
        Me.txtValue.MaxLength = 30
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(184, 26)
        Me.txtValue.TabIndex = 16
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValue.Z_Val_FieldReference = Nothing
        Me.txtValue.Z_Val_MaskEdit = ""
        Me.txtValue.Z_Val_RegExPattern = Melralin.Solutions.swWindowControls.swTextBox.RegularExpressionModes.re_None
        Me.txtValue.Z_Val_Required = False
        Me.txtValue.Z_Val_ShowErrorIcon = False
        Me.txtValue.Z_Val_ValidationMode = Melralin.Solutions.swWindowControls.swTextBox.ValidationModes.vm_None
        Me.txtValue.Z_Val_ValidText = Nothing
        Me.txtValue.ZColumnName = "first_name"
        Me.txtValue.ZControlId = 1
        Me.txtValue.ZDataType = Nothing
        Me.txtValue.ZIsKey = False
        Me.txtValue.ZNotesMiscKey = False
        Me.txtValue.ZScreenPartId = 0
        Me.txtValue.ZTableName = Nothing
        '
        'SwLabel2
        '
        Me.SwLabel2.BackColor = System.Drawing.Color.Transparent
        Me.SwLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwLabel2.Location = New System.Drawing.Point(8, 56)
        Me.SwLabel2.Name = "SwLabel2"
        Me.SwLabel2.Size = New System.Drawing.Size(64, 31)
        Me.SwLabel2.TabIndex = 17
        Me.SwLabel2.Text = "Value:"
        Me.SwLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SwLabel2.ZControlId = 0
        '
        'fgItems
        '
        Me.fgItems.AllowEditing = False
        Me.fgItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fgItems.ColumnInfo = "1,0,0,0,0,115,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fgItems.ExtendLastCol = True
        Me.fgItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgItems.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fgItems.Location = New System.Drawing.Point(8, 40)
        Me.fgItems.Name = "fgItems"
        Me.fgItems.Rows.DefaultSize = 25
        Me.fgItems.Rows.Fixed = 0
        Me.fgItems.Size = New System.Drawing.Size(264, 344)
        Me.fgItems.StyleInfo = resources.GetString("fgItems.StyleInfo")
        Me.fgItems.TabIndex = 20
        Me.fgItems.Visible = False
        '
        'C1Calendar1
        '
        Me.C1Calendar1.BoldedDates = New Date(-1) {}
        Me.C1Calendar1.CalendarDimensions = 2
        Me.C1Calendar1.CalendarInfo.CultureInfo = New System.Globalization.CultureInfo("en-US")
        Me.C1Calendar1.CalendarInfo.DateFormatString = "M/d/yyyy"
        Me.C1Calendar1.CalendarInfo.EndDayTime = System.TimeSpan.Parse("19:00:00")
        Me.C1Calendar1.CalendarInfo.StartDayTime = System.TimeSpan.Parse("07:00:00")
        Me.C1Calendar1.CalendarInfo.TimeScale = System.TimeSpan.Parse("00:30:00")
        Me.C1Calendar1.CalendarInfo.WeekStart = System.DayOfWeek.Sunday
        Me.C1Calendar1.CalendarInfo.WorkDays.AddRange(New System.DayOfWeek() {System.DayOfWeek.Monday, System.DayOfWeek.Tuesday, System.DayOfWeek.Wednesday, System.DayOfWeek.Thursday, System.DayOfWeek.Friday})
        Me.C1Calendar1.Location = New System.Drawing.Point(8, 42)
        Me.C1Calendar1.Name = "C1Calendar1"
        Me.C1Calendar1.ShowWeekNumbers = False
        Me.C1Calendar1.Size = New System.Drawing.Size(674, 344)
        Me.C1Calendar1.TabIndex = 21
        Me.C1Calendar1.Theme.XmlDefinition = resources.GetString("resource.XmlDefinition")
        Me.C1Calendar1.VisualStyle = C1.Win.C1Schedule.UI.VisualStyle.Custom
        '
        'WorxPhraseSubstituter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.ClientSize = New System.Drawing.Size(280, 478)
        Me.Controls.Add(Me.C1Calendar1)
        Me.Controls.Add(Me.fgItems)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.SwLabel2)
        Me.Controls.Add(Me.btnStartOver)
        Me.Controls.Add(Me.btnClearLast)
        Me.Controls.Add(Me.btnFinished)
        Me.Controls.Add(Me.SwLabel1)
        Me.Controls.Add(Me.btnDecimal)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "WorxPhraseSubstituter"
        Me.Text = "WorxPhraseSubstituter"
        CType(Me.fgItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Calendar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
