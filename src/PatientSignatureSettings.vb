''' <summary>
''' Edits the signature pad settings, storing the chosen pad type and sizing seven text fields
''' (instructions, terms and post messages) to what that pad allows. Two radio buttons pick a 4x3
''' pad with a 29-character limit or a 4x5 pad with a 40-character limit. Their CheckedChanged
''' handlers reset MaxLength on all seven fields whenever either becomes checked. Switching to 4x3
''' while any field is too long asks the user before cutting text, and falls back to 4x5 if refused.
''' GetNewKey writes the chosen pad caption into the bound signature_pad_type column, and
''' LoadComplete defaults new records to 4x3.
''' </summary>
Public Class PatientSignatureSettings

    ''' <summary>
    ''' Character limit for each of the seven text fields while the 4x3 pad is selected.
    ''' </summary>
    Private Const MAX4x3_CHAR_LENGTH As Integer = 29
    ''' <summary>
    ''' Character limit for each of the seven text fields while the 4x5 pad is selected.
    ''' </summary>
    Private Const MAX4x5_CHAR_LENGTH As Integer = 40

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        txtPostSignatureId.Text = 1

    End Sub

#Region " Standard save toolbar functions "


    ''' <summary>
    ''' Writes the checked button's caption into both its bound value and the current row's
    ''' signature_pad_type column. EndCurrentEdit pushes the bound value into the row before the
    ''' direct assignment. If neither button is checked, the column keeps its old value.
    ''' </summary>
    Public Overrides Function GetNewKey() As Boolean
        If rb4x3.Checked Then
            Me.rb4x3.ZDatabaseValue = Me.rb4x3.Text
            Me.rb4x3.DataBindings("ZDatabaseValue").BindingManagerBase.EndCurrentEdit()
            Me.BindingContext(myDataset, Me.ZTableName).Current("signature_pad_type") = Me.rb4x3.Text
        ElseIf rb4x5.Checked Then
            Me.rb4x5.ZDatabaseValue = Me.rb4x5.Text
            Me.rb4x5.DataBindings("ZDatabaseValue").BindingManagerBase.EndCurrentEdit()
            Me.BindingContext(myDataset, Me.ZTableName).Current("signature_pad_type") = Me.rb4x5.Text
        End If
        Return True
    End Function


    Public Overrides Function LoadComplete(ByVal bNew As Boolean) As Boolean
        ' Only new records get the 4x3 default. Setting Checked runs rb4x3_CheckedChanged, which
        ' applies the 29-character limit.
        If bNew Then rb4x3.Checked = True
        Return True
    End Function


    Public Overrides Function SaveComplete() As Boolean
        Return Nothing
    End Function


    Public Overrides Function SaveBegin() As Boolean
        Return True
    End Function


    Public Overrides Function ValidateForm() As Boolean
        Return True
    End Function

#End Region

    Private Sub rb4x3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4x3.CheckedChanged


        If rb4x3.Checked = True Then

            ' The prompt appears only when at least one field is longer than 29 characters. For
            ' example, a 35-character Terms1 keeps only its first 29 characters if the user clicks
            ' Yes.
            If (txtInstructions1.Text.Length > MAX4x3_CHAR_LENGTH) Or (txtInstructions2.Text.Length > MAX4x3_CHAR_LENGTH) Or (txtTerms1.Text.Length > MAX4x3_CHAR_LENGTH) Or (txtTerms2.Text.Length > MAX4x3_CHAR_LENGTH) Or (txtPostMessage1.Text.Length > MAX4x3_CHAR_LENGTH) Or (txtPostMessage2.Text.Length > MAX4x3_CHAR_LENGTH) Or (txtPostMessage3.Text.Length > MAX4x3_CHAR_LENGTH) Then

                If System.Windows.Forms.MessageBox.Show("Are you sure? Be aware that current text fields may be truncated if ""Yes"" is clicked", "Validation", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    If (txtInstructions1.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtInstructions1.Text = txtInstructions1.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                    If (txtInstructions2.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtInstructions2.Text = txtInstructions2.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                    If (txtTerms1.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtTerms1.Text = txtTerms1.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                    If (txtTerms2.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtTerms2.Text = txtTerms2.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                    If (txtPostMessage1.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtPostMessage1.Text = txtPostMessage1.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                    If (txtPostMessage2.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtPostMessage2.Text = txtPostMessage2.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                    If (txtPostMessage3.Text.Length > MAX4x3_CHAR_LENGTH) Then
                        txtPostMessage3.Text = txtPostMessage3.Text.Substring(0, MAX4x3_CHAR_LENGTH)
                    End If
                Else
                    ' Refusing restores 4x5, whose handler applies 40-character limits. Exiting
                    ' here skips the 29-character limits below.
                    Me.rb4x5.Checked = True
                    Exit Sub
                End If

            End If

            ' MaxLength only stops typing past the limit and does not shorten existing text, which
            ' is why the truncation above is needed.
            txtInstructions1.MaxLength = MAX4x3_CHAR_LENGTH
            txtInstructions2.MaxLength = MAX4x3_CHAR_LENGTH
            txtTerms1.MaxLength = MAX4x3_CHAR_LENGTH
            txtTerms2.MaxLength = MAX4x3_CHAR_LENGTH
            txtPostMessage1.MaxLength = MAX4x3_CHAR_LENGTH
            txtPostMessage2.MaxLength = MAX4x3_CHAR_LENGTH
            txtPostMessage3.MaxLength = MAX4x3_CHAR_LENGTH
        End If

    End Sub

    Private Sub rb4x5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4x5.CheckedChanged

        ' Moving to the larger pad needs no prompt, and text already present is not checked
        ' against 40.
        If rb4x5.Checked = True Then
            txtInstructions1.MaxLength = MAX4x5_CHAR_LENGTH
            txtInstructions2.MaxLength = MAX4x5_CHAR_LENGTH
            txtTerms1.MaxLength = MAX4x5_CHAR_LENGTH
            txtTerms2.MaxLength = MAX4x5_CHAR_LENGTH
            txtPostMessage1.MaxLength = MAX4x5_CHAR_LENGTH
            txtPostMessage2.MaxLength = MAX4x5_CHAR_LENGTH
            txtPostMessage3.MaxLength = MAX4x5_CHAR_LENGTH
        End If

    End Sub

End Class
