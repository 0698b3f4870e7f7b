' Edits one row of the table named by ZTableName, with text boxes prefilled from the three
' constructor arguments. The base form calls the overridden hooks: GetNewKey gives the current row
' a fresh Ending_id, LoadComplete moves focus to SwTextBox4, and SaveComplete raises Populate.
' Each link label handler writes its own caption into the text box held in the shared global
' gLastControl, at that box's selection, then hands focus back to it, so repeated clicks keep
' adding text to the same box.
Partial Public Class EndingPhrasesEdit

    ''' <summary>
    ''' Raised with no arguments from SaveComplete, so subscribers can react after a save finishes.
    ''' </summary>
    Public Event Populate()

    Public Sub New(ByVal pnEndingId As Integer, ByVal EndingType As String, ByVal pnEndingTypeId As Integer)
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.txtEndingType.Text = EndingType
        ' The integers are stored as their decimal text, so an id of 7 shows as "7"; the type
        ' string is copied in unchanged.
        Me.txtEndingId.Text = pnEndingId.ToString
        Me.txtEndingTypeId.Text = pnEndingTypeId.ToString
    End Sub

    Public Overrides Function GetNewKey() As Boolean
        ' Finds the binding manager for ZTableName within myDataset and sets the Ending_id column
        ' of its current row to the value GetKey returns for that table and column; True is then
        ' returned whatever key came back.
        Me.BindingContext(Me.myDataset, Me.ZTableName).Current("Ending_id") = melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "Ending_id")
        Return True
    End Function


    Public Overrides Function SaveComplete() As Boolean
        ' Notifies Populate listeners once the save has completed.
        RaiseEvent Populate()
    End Function

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        ' Runs for both new and existing records, since bnew is not checked.
        Me.SwTextBox4.Focus()
    End Function

    Private Sub LnkFirstName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstName.LinkClicked
        Try
            ' SelectedText replaces the current selection, or inserts at the caret when nothing is
            ' selected. The CType throws if gLastControl is Nothing or not a TextBox, and the
            ' empty Catch then drops the click with nothing inserted.
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkFirstName.Text
            ' Focus goes back to the edited box so typing can continue there after the link click.
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same insert-and-refocus pattern as LnkFirstName, using this label's caption.
    ''' </summary>
    Private Sub LnkFirstLastName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstLastName.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkFirstLastName.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LnkTitleLastName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkTitleLastName.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkTitleLastName.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same pattern; whatever text the label currently shows is what gets inserted.
    ''' </summary>
    Private Sub LnkHisHer_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHisHer.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkHisHer.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LnkHeShe_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkHeShe.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkHeShe.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LnkhisherLower_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhisherLower.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkhisherLower.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LnkhesheLower_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkhesheLower.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkhesheLower.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Same pattern; the label's caption is inserted as literal text, not a computed date.
    ''' </summary>
    Private Sub LnkVisitDate_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkVisitDate.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkVisitDate.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LnkAccidentDate_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkAccidentDate.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.LnkAccidentDate.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the other links, including the silent no-op when gLastControl is not a
    ''' TextBox.
    ''' </summary>
    Private Sub lnkhimherlower_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkhimherlower.LinkClicked
        Try
            CType(melralin.solutions.globals.swglobals.gLastControl, System.Windows.Forms.TextBox).SelectedText = Me.lnkhimherlower.Text
            melralin.solutions.globals.swglobals.gLastControl.Focus()
        Catch ex As Exception

        End Try

    End Sub
End Class
