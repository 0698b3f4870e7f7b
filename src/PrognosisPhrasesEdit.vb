' Edits phrase records for one prognosis in a data-bound form, through overrides of base-class
' functions. The constructor copies the prognosis id, type and type id into text boxes. GetNewKey
' puts a fresh prognosis_id on the current row, and SaveComplete raises Populate so a listener can
' reload. Each link label, when clicked, inserts its own caption into the control held in
' gLastControl and gives focus back to it.
Imports melralin.solutions.globals
Imports Melralin.Solutions.swWindowControls


Partial Public Class PrognosisPhrasesEdit

    Public Event Populate()

    Public Sub New(ByVal pnPrognosisId As Integer, ByVal PrognosisType As String, ByVal pnPrognosisTypeId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        txtPrognosisType.Text = PrognosisType
        ' The integer arguments are shown as text, so 42 appears as "42".
        txtPrognosisId.Text = pnPrognosisId
        txtPrognosisTypeId.Text = pnPrognosisTypeId

    End Sub

    Public Overrides Function GetNewKey() As Boolean

        ' Writes the value from GetKey into the prognosis_id column of whichever row the
        ' ZTableName binding on myDataset currently points at, so that row must exist first; True
        ' is returned whatever key comes back.
        Me.BindingContext.Item(myDataset, Me.ZTableName).Current("prognosis_id") = GetKey(Me.ZTableName, "prognosis_id")
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        ' Focuses SwTextBox4 for new and existing records alike, since bnew is not consulted.
        SwTextBox4.Focus()
    End Function

    ''' <summary>
    ''' SelectedText replaces the current selection, or inserts at the caret if nothing is selected:
    ''' with "a b" and "b" selected, the result is "a " followed by the link text. If gLastControl
    ''' is Nothing or not a TextBox, the exception is swallowed and nothing changes.
    ''' </summary>
    Private Sub LnkFirstName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstName.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = LnkFirstName.Text
            gLastControl.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LnkFirstLastName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkFirstLastName.LinkClicked
        Try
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
    ''' Follows the same pattern as the handlers above, inserting only its own caption.
    ''' </summary>
    Private Sub lnkhimherlower_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkhimherlower.LinkClicked
        Try
            CType(gLastControl, TextBox).SelectedText = lnkhimherlower.Text
            gLastControl.Focus()
        Catch ex As Exception
        End Try
    End Sub

End Class
