' A dialog that asks the user for a value for one tag in a phrase, then stores the phrase with
' that tag replaced in the shared gTempString1 and closes with DialogResult OK. The first two
' characters of the tag choose the input mode. "##" takes text typed on the keypad buttons, "~~"
' takes a date from the calendar, and any other prefix is read as a caret-delimited list whose
' rows the user toggles. The constructor stores the tag and phrase, Load sets up the controls for
' the mode, the click handlers build the input, and Finished builds the replacement.
Imports Melralin.Solutions.globals.swglobals

Public Class WorxPhraseSubstituter

    Public Sub New(ByVal SubTag As String, ByRef Phrase As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        _Tag = SubTag
        _Phrase = Phrase

        ' The tag must be at least two characters long, or Substring throws here and again in
        ' Load.
        If _Tag.Substring(0, 2) = "~~" Or _Tag.Substring(0, 2) = "^^" Then
            Me.Width = 713
        End If

    End Sub

    Public Enum SubType As Integer
        TextValue = 1
        ListValue = 2
        DateValue = 3
    End Enum

    Dim _Phrase As String
    Dim _Tag As String
    Dim _SubType As SubType

    Dim bListItems As Boolean = False

    Private Sub WorxPhraseSubstituter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'style the grid
        Dim c As Integer

        Dim delimiter As Char() = {Convert.ToChar("^")}
        fgItems.Styles.Add("Selected")
        fgItems.Styles("Selected").BackColor = Color.PaleGreen
        fgItems.Styles.EmptyArea.BackColor = Color.White

        ' Text mode hides both the grid and the calendar and returns early. Replace strips every
        ' "##" so the label shows only the tag's name.
        If _Tag.Substring(0, 2) = "##" Then
            _SubType = SubType.TextValue
            txtTag.Text = _Tag.Replace("##", "")

            'Disable list box
            fgItems.Visible = False
            C1Calendar1.Visible = False

            Return
        End If

        ' Date mode leaves the calendar visible and moves both buttons 400 pixels right, to suit
        ' the wider form set in the constructor.
        If _Tag.Substring(0, 2) = "~~" Then
            _SubType = SubType.DateValue

            fgItems.Visible = False
            'reposition the buttons
            btnStartOver.Location = New Point(btnStartOver.Location.X + 400, btnStartOver.Location.Y)
            btnFinished.Location = New Point(btnFinished.Location.X + 400, btnFinished.Location.Y)

            Return
        End If

        ' Every prefix other than "##" and "~~" falls through to list mode.
        C1Calendar1.Visible = False

        _SubType = SubType.ListValue

        bListItems = True

        fgItems.Visible = True

        'Parse items to be populated.

        fgItems.Rows.RemoveRange(0, fgItems.Rows.Count)
        ' For "^^Color^Red^Blue^^", pos1 is 0 and pos2 is 16, because the search starts at index 1
        ' and skips the opening pair. sList is then Substring(2, 14), which is "Color^Red^Blue".
        Dim pos1 As Integer = _Tag.IndexOf("^^")
        Dim pos2 As Integer = _Tag.IndexOf("^^", pos1 + 1)
        Dim sList As String = _Tag.Substring(pos1 + 2, pos2 - pos1 - 2)

        Dim items As String() = sList.Split(delimiter)

        ' The first item becomes the label and each later item becomes one grid row.
        For c = 0 To items.Length - 1
            If c = 0 Then
                txtTag.Text = items(c)
            Else
                Dim newRow As C1.Win.C1FlexGrid.Row
                newRow = fgItems.Rows.Add()
                newRow.Style = fgItems.Styles.Item("Normal")
                newRow(0) = items(c)
            End If
        Next

        ' After the loop, c equals items.Length. More than 15 items (the label plus at least 15
        ' options) make the form and grid 200 pixels taller and move the form up 115 pixels.
        If c > 15 Then
            Me.Height = Me.Height + 200
            Me.Location = New Point(Me.Location.X, Me.Location.Y - 115)

            fgItems.Height = fgItems.Height + 200
            btnStartOver.Location = New Point(btnStartOver.Location.X, btnStartOver.Location.Y + 200)
            btnFinished.Location = New Point(btnFinished.Location.X, btnFinished.Location.Y + 200)
        End If

    End Sub

    ''' <summary>
    ''' One handler serves every digit button and the decimal button, and it appends the caption of
    ''' the button that was clicked.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn6.Click, btn5.Click, btn4.Click, btn9.Click, btn8.Click, btn7.Click, btn0.Click, btnDecimal.Click

        Dim btn As New Button()
        btn = sender
        Populate(btn.Text)

    End Sub


    Private Function Populate(ByVal Val As String)
        txtValue.Text = txtValue.Text & Val
    End Function

    Private Sub btnClearLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLast.Click
        ' This guard stops an empty value from being trimmed below zero length.
        If txtValue.Text.Length > 0 Then
            txtValue.Text = txtValue.Text.Substring(0, txtValue.Text.Length - 1)
        End If
    End Sub

    Private Sub btnStartOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartOver.Click

        ' List mode clears only the row highlighting. The other modes clear both the typed text
        ' and the calendar selection.
        If bListItems Then
            For Each row As C1.Win.C1FlexGrid.Row In fgItems.Rows
                row.Style = fgItems.Styles.Item("Normal")
            Next
        Else
            txtValue.Text = ""
            C1Calendar1.SelectedDates = New Date() {}
        End If
    End Sub

    Private Sub btnFinished_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinished.Click

        Dim Val As String = ""
        Dim c As Integer

        If bListItems Then

            For Each row As C1.Win.C1FlexGrid.Row In fgItems.Rows

                ' The grid tracks selection only through the style name that fgItems_Click
                ' toggles. Values are joined with ", " in grid order, for example "Red, Blue".
                If row.Style.Name = "Selected" Then
                    If Val = "" Then
                        Val = row.Item(0).ToString
                    Else
                        Val = Val & ", " & row.Item(0).ToString
                    End If

                    c = c + 1
                End If
            Next

            If c = 0 Then
                If MessageBox.Show("No value has been entered for this tag.  Do you wish to continue?", "Validation", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            End If

            If c > 0 Then
                Val = ReplaceLastCommaWithAnd(Val)
            End If


            ' Replace with start 1 and count 1 changes only the first occurrence of the tag, while
            ' the text and date branches replace every occurrence. If nothing is selected and the
            ' user continues, Val is empty and the tag is removed.
            gTempString1 = Replace(_Phrase, _Tag, Val, 1, 1)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            If _SubType = SubType.TextValue Then
                If txtValue.Text = "" Then
                    If MessageBox.Show("No value has been entered for this tag.  Do you wish to continue?", "Validation", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
                End If
                gTempString1 = _Phrase.Replace(_Tag, txtValue.Text)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                If C1Calendar1.SelectedDates.Length = 0 Then
                    If MessageBox.Show("No value has been entered for this tag.  Do you wish to continue?", "Validation", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
                End If
                ' If the user confirms with no date selected, the tag is replaced with an empty
                ' string. Otherwise the first selected date is used in the current culture's short
                ' date format.
                If C1Calendar1.SelectedDates.Length = 0 Then
                    gTempString1 = _Phrase.Replace(_Tag, "")
                Else
                    gTempString1 = _Phrase.Replace(_Tag, C1Calendar1.SelectedDates(0).ToShortDateString)
                End If

                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If


        End If

    End Sub

    Private Sub fgItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fgItems.Click
        ' MouseRow is negative when the click does not land on a row. A click on a row switches
        ' its style between Selected and Normal.
        If fgItems.MouseRow < 0 Then Exit Sub

        If fgItems.Rows.Item(fgItems.MouseRow).Style.Name <> "Selected" Then
            fgItems.Rows.Item(fgItems.MouseRow).Style = fgItems.Styles("Selected")
        Else
            fgItems.Rows.Item(fgItems.MouseRow).Style = fgItems.Styles.Item("Normal")
        End If

    End Sub
End Class
