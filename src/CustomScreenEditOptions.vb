' Edits one custom phrase button for a screen. LoadComplete copies the button's text, color,
' phrase, print section and edit flag into the controls. SaveComplete writes them back onto the
' same button object and then replaces the matching custom_screens row. The row is deleted first
' and re-inserted only when the button text is non-empty, so clearing the text and saving removes
' the button, which is how btnRemove works. The link labels insert their own caption into the
' phrase box.
Imports melralin.solutions.swWindowControls
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.globals

Public Class CustomScreenEditOptions

    ''' <summary>
    ''' The caller's button object. SaveComplete sets its properties directly, so the edited values
    ''' show up on that object.
    ''' </summary>
    Dim _CustomButton As Melralin.Solutions.swWindowControls.swButtonCustom
    ''' <summary>
    ''' Used with the button's id to find the one custom_screens row that is deleted and
    ''' re-inserted.
    ''' </summary>
    Dim _ScreenId As Integer

    Public Sub New(ByVal ScreenId As Integer, ByRef CustomButton As Melralin.Solutions.swWindowControls.swButtonCustom)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        bManualSave = 1 'set manual save mode to handle creation of custom buttons

        _CustomButton = CustomButton
        _ScreenId = ScreenId

        ' And binds tighter than Or, so this reads as (79 to 81) or (168 to 174). For example,
        ' screen 170 switches the print-in combo to list -39, while screen 100 keeps the default
        ' list.
        If ScreenId >= 79 And ScreenId <= 81 Or ScreenId >= 168 And ScreenId <= 174 Then
            cmbPrintIn.ZComboBoxId = -39
        End If

        ' Must come after the list id is chosen above, so the combo loads the right list.
        cmbPrintIn.LoadComboBox()


    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        txtButtonText.Text = _CustomButton.MyButtonText
        cmbButtonColor.Color = _CustomButton.MyColor
        txtPhrase.Text = _CustomButton.MyPhrase
        cmbPrintIn.Text = _CustomButton.MyCategory
        ZTableName = "XXX"
        cbAllowEdit.Checked = _CustomButton.MyAllowPhraseEdit
    End Function

    Public Overrides Function SaveComplete() As Boolean
        ' The starting value of 1 is overwritten by the button's own id before any SQL runs.
        Dim nButtonId As Integer = 1
        Dim sSql, swEdit As String
        _CustomButton.MyButtonText = txtButtonText.Text
        _CustomButton.MyColor = cmbButtonColor.Color
        _CustomButton.MyPhrase = txtPhrase.Text
        _CustomButton.MyCategory = cmbPrintIn.Text
        _CustomButton.MyAllowPhraseEdit = cbAllowEdit.Checked
        Dim swColor As System.Drawing.Color = _CustomButton.MyColor
        nButtonId = _CustomButton.MyButtonId

        ' allow_phrase_edit is stored as "Y" when checked and as an empty string otherwise.
        If _CustomButton.MyAllowPhraseEdit Then
            swEdit = "Y"
        Else
            swEdit = ""
        End If

        Try
            ' Deleting and then inserting acts as an update keyed on screen and button id. When
            ' the button text is empty, only the delete runs.
            sSql = "delete from custom_screens where screen_id = " & _ScreenId.ToString & " and button_id = " & nButtonId.ToString
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sSql)

            If txtButtonText.Text <> "" Then
                'insert it!
                sSql = "insert into custom_screens (screen_id, button_id, button_text, button_phrase, button_color, button_color_name, category, allow_phrase_edit, row_version) values (" & _ScreenId.ToString & "," & nButtonId.ToString & ",'" & swglobals.FixQuotesForSql(_CustomButton.MyButtonText) & "','" & FixQuotesForSql(_CustomButton.MyPhrase) & "'," & swColor.ToArgb.ToString & ",'" & swColor.Name & "','" & FixQuotesForSql(_CustomButton.MyCategory) & "', '" & swEdit & "',1)"
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sSql)
            End If

            ' Reached only when both statements succeed. On an exception the error handler runs
            ' instead and the form stays open.
            Close()
        Catch e As Exception
            GlobalErrorHandler(e)
        End Try
    End Function

    ''' <summary>
    ''' Clears earlier messages, then adds one for a missing color, print section or phrase. It
    ''' returns True whatever it finds.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean
        sErrorMessages.Clear()
        nErrorCount = 0
        Dim swColor As System.Drawing.Color = cmbButtonColor.Color
        If swColor.Equals(System.Drawing.Color.Empty) Then
            AddErrorMessage("Please select a color for this button.")
        End If
        If cmbPrintIn.Text = "" Then
            AddErrorMessage("Please enter the section that this Phrase should print in.")
        End If
        If txtPhrase.Text = "" Then
            AddErrorMessage("Please enter a Phrase to print when this button is selected.")
        End If
        Return True
    End Function

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If MessageBox.Show("You have requested to remove this custom button.  Do you wish to continue?", "Custom Validation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' Blanking the text makes SaveComplete delete the row without inserting a new one,
            ' then close the form. SaveComplete is called directly here, not through ValidateForm.
            txtButtonText.Text = ""
            Call SaveComplete()
        End If

    End Sub

    ''' <summary>
    ''' Replaces the phrase box's current selection, or inserts at the caret, with the link's
    ''' caption. It then refocuses the box so typing continues at that point.
    ''' </summary>
    Private Sub LnkFirstName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstName.LinkClicked
        txtPhrase.SelectedText = LnkFirstName.Text
        txtPhrase.Focus()
    End Sub

    Private Sub LnkFirstLastName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstLastName.LinkClicked
        txtPhrase.SelectedText = LnkFirstLastName.Text
        txtPhrase.Focus()
    End Sub

    Private Sub LnkTitleLastName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkTitleLastName.LinkClicked
        txtPhrase.SelectedText = LnkTitleLastName.Text
        txtPhrase.Focus()
    End Sub

    Private Sub LnkHisHer_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHisHer.LinkClicked
        txtPhrase.SelectedText = LnkHisHer.Text
        txtPhrase.Focus()
    End Sub

    Private Sub LnkHeShe_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHeShe.LinkClicked
        txtPhrase.SelectedText = LnkHeShe.Text
        txtPhrase.Focus()
    End Sub

    Private Sub LnkhisherLower_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhisherLower.LinkClicked
        txtPhrase.SelectedText = LnkhisherLower.Text
        txtPhrase.Focus()
    End Sub

    Private Sub LnkhesheLower_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhesheLower.LinkClicked
        txtPhrase.SelectedText = LnkhesheLower.Text
        txtPhrase.Focus()
    End Sub

    Private Sub lnkhimherLower_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkhimherLower.LinkClicked
        txtPhrase.SelectedText = lnkhimherLower.Text
        txtPhrase.Focus()
    End Sub

    ''' <summary>
    ''' Follows the same insert-and-refocus pattern as the name and pronoun links above.
    ''' </summary>
    Private Sub inkAccidentDate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles inkAccidentDate.LinkClicked

        txtPhrase.SelectedText = inkAccidentDate.Text
        txtPhrase.Focus()

    End Sub
End Class
