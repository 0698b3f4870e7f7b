' Edits one introduction phrase record: the constructor shows the introduction id, type and type
' id in text boxes, and the form supplies the record's key when a new row is needed. Saving raises
' Populate so a subscriber can refresh. Loading puts focus in the editing box. Each link label
' inserts its own caption at the caret of the text box held in gLastControl from swglobals, then
' returns focus there, so placeholders can be dropped into the phrase.
Imports melralin.solutions.globals.swglobals

Public Class IntroductionPhrasesEdit

    Public Sub New(ByVal pnIntroductionId As Integer, ByVal IntroductionType As String, ByVal pnIntroductionTypeId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' These assignments must follow InitializeComponent, since the text boxes only exist once
        ' it has run.
        txtIntroductionType.Text = IntroductionType
        txtIntroductionId.Text = pnIntroductionId.ToString
        txtIntroductionTypeId.Text = pnIntroductionTypeId.ToString

    End Sub

    Public Overrides Function GetNewKey() As Boolean
        ' Writes a key from GetKey, called with this form's table name and column, into
        ' introduction_id of the row currently bound for myDataset and ZTableName.
        Me.BindingContext(myDataset, Me.ZTableName).Current("introduction_id") = melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "introduction_id")
        Return True
    End Function

    Public Delegate Sub PopulateEventHandler()

    ''' <summary>
    ''' Raised only from SaveComplete, so listeners hear of saves and not of loads.
    ''' </summary>
    Public Event Populate As PopulateEventHandler

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        ' Focus goes to this box for both new and existing records, because bnew is not checked.
        SwTextBox4.Focus()
    End Function

    Private Sub LnkFirstName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstName.LinkClicked
        Try
            ' SelectedText replaces any selection, or inserts at the caret if nothing is selected.
            ' If "abc" is selected, clicking the link replaces "abc" with the link's caption. If
            ' gLastControl is Nothing or is not a TextBox, the cast throws and the empty Catch
            ' leaves the text unchanged.
            CType(gLastControl, TextBox).SelectedText = LnkFirstName.Text
            ' Returns focus to the edited box so typing can carry on after the link click.
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LnkFirstLastName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstLastName.LinkClicked
        Try
            ' Same insertion and refocus pattern as LnkFirstName_LinkClicked, using this link's
            ' caption.
            CType(gLastControl, TextBox).SelectedText = LnkFirstLastName.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LnkTitleLastName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkTitleLastName.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkTitleLastName.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LnkHisHer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHisHer.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkHisHer.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LnkHeShe_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHeShe.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkHeShe.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LnkhisherLower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhisherLower.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkhisherLower.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LnkhesheLower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhesheLower.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkhesheLower.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inserts this link's caption as literal text, not a date value.
    ''' </summary>
    Private Sub LnkVisitDate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkVisitDate.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkVisitDate.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like the visit-date link, this inserts only its caption text.
    ''' </summary>
    Private Sub LnkAccidentDate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkAccidentDate.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkAccidentDate.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lnkhimherlower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkhimherlower.LinkClicked
        Try
            ' Failures are swallowed here too, so a click with no text box remembered does
            ' nothing.
            CType(gLastControl, TextBox).SelectedText = lnkhimherlower.Text
            gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub
End Class
