' Edits the meaningful-use setup record and the HealthVault registration settings. Two checkable
' date pickers stand in for hidden, bound text boxes: LoadComplete copies text into the pickers,
' and SaveBegin copies them back into both the text boxes and the current row. Gray sample values
' in the domain and from-name boxes are cleared on Enter and in SaveBegin. They are restored on
' Leave, in SaveComplete and when the HealthVault tab is shown. Generating an id validates the
' fields and saves, then runs an external executable and reads the id back from mu_setup.
Imports melralin.solutions.globals.swglobals

Partial Public Class MUSetup
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    ''' <summary>
    ''' An empty hidden text box means no date and leaves its picker unchecked; otherwise CDate
    ''' parses the yyyy-MM-dd text that SaveBegin writes.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bNew As Boolean) As Boolean
        txtMuFromDt.Visible = False
        txtMuToDt.Visible = False

        'Use it to load the date into the control
        If txtMuFromDt.Text <> "" Then
            dtpMuFromDt.Checked = True
            dtpMuFromDt.Value = CDate(txtMuFromDt.Text)
        Else
            dtpMuFromDt.Checked = False
        End If

        'Use it to load the date into the control
        If txtMuToDt.Text <> "" Then
            dtpMuToDt.Checked = True
            dtpMuToDt.Value = CDate(txtMuToDt.Text)
        Else
            dtpMuToDt.Checked = False
        End If

        'use method to hide all tabs and then show all tabs to allow for controls to
        'properly load.  if child controls are loaded on 'hidden' tabs, then the controls
        'do not get drawn and their data not available to retrieve.  this causes null
        'value errors on the save
        SwTabControl1.PassOverTabPages()

        Return True
    End Function

    ''' <summary>
    ''' Selects every page of SwTabControl1 in turn, and inside each page the pages of any nested
    ''' TabControl, so their controls get created; it finishes on the first page.
    ''' </summary>
    Sub PassOverTabs()
        Dim xTabControl As TabControl
        Dim xIndex As Integer
        Dim xControlIndex As Integer = 0

        xIndex = 0

        SwTabControl1.SuspendLayout()

        ' A TabControl's Controls are its pages, so xControlIndex follows the page index used by
        ' SelectedIndex.
        For Each tab As Control In SwTabControl1.Controls
            SwTabControl1.SelectedIndex = xControlIndex
            For Each ctl As Control In tab.Controls
                If TypeOf ctl Is TabControl Then
                    xTabControl = ctl
                    xTabControl.SuspendLayout()

                    ' Selecting each index in turn is what forces that nested page's child
                    ' controls to be built.
                    While xIndex < xTabControl.TabCount
                        xTabControl.SelectedIndex = xIndex
                        xIndex += 1
                    End While

                    ' Going back to index 0 leaves the nested control on its first page once the
                    ' pass is done.
                    xTabControl.SelectedIndex = 0
                    xTabControl.ResumeLayout()

                End If
            Next
            xControlIndex += 1
        Next

        SwTabControl1.ResumeLayout()
        SwTabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The placeholder samples are cleared first so they are never saved as real domain or
    ''' from-name values.
    ''' </summary>
    Public Overrides Function SaveBegin() As Boolean
        If txtDomain.Text = "example555.com" Then
            txtDomain.Text = Nothing
        End If

        If txtFromName.Text = "JohnSmith" Then
            txtFromName.Text = Nothing
        End If

        'This code will print Meaningful Use From Date in the control as the DateTime Value(yyyy-MM-dd 00:00:00.000).
        'It will set the value into the DateTime database
        If dtpMuFromDt.Checked = True Then
            ' Format "u" gives "yyyy-MM-dd HH:mm:ssZ", so the first 10 characters are just the
            ' yyyy-MM-dd date part.
            txtMuFromDt.Text = dtpMuFromDt.Value.ToString("u").Substring(0, 10)
            ' The full picker value, time part included, is written straight into mu_from_dt of
            ' the row the binding context currently points at.
            BindingContext.Item(myDataset, Me.ZTableName).Current("mu_from_dt") = dtpMuFromDt.Value
        Else
            txtMuFromDt.Text = ""
            ' An unchecked picker stores a database null rather than a date.
            BindingContext.Item(myDataset, Me.ZTableName).Current("mu_from_dt") = System.DBNull.Value
        End If

        'This code will print Meaningful Use To Date in the control as the DateTime Value(yyyy-MM-dd 00:00:00.000).
        'It will set the value into the DateTime database
        If dtpMuToDt.Checked = True Then
            txtMuToDt.Text = dtpMuToDt.Value.ToString("u").Substring(0, 10)
            ' Same handling as the from date, for column mu_to_dt.
            BindingContext.Item(myDataset, Me.ZTableName).Current("mu_to_dt") = dtpMuToDt.Value
        Else
            txtMuToDt.Text = ""
            BindingContext.Item(myDataset, Me.ZTableName).Current("mu_to_dt") = System.DBNull.Value
        End If

        Return True
    End Function

    ''' <summary>
    ''' Puts back the gray samples that SaveBegin cleared, so empty boxes show their examples again
    ''' after saving.
    ''' </summary>
    Public Overrides Function SaveComplete() As Boolean
        SetDomainExample()
        SetFromNameExample()
        Return False
    End Function

    ''' <summary>
    ''' Reads health_vault_id from every row of mu_setup, and the last row read decides the result.
    ''' A null column gives Nothing, and with no rows the String result also stays Nothing.
    ''' </summary>
    Private Function GetHealthVaultId() As String
        Dim str As String
        Dim sqlRead As SqlClient.SqlDataReader
        str = "Select health_vault_id from mu_setup"
        sqlRead = swdbhelper.dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, str)
        While sqlRead.Read()
            If sqlRead.IsDBNull(0) Then
                GetHealthVaultId = Nothing
            Else
                GetHealthVaultId = sNullToEmpty(sqlRead("health_vault_id"))
            End If
        End While
        sqlRead.Close()
    End Function

    Private Sub pbGenerateNewId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGenerateNewId.Click
        Dim sDopuPath As String
        Dim sProcess As New System.Diagnostics.ProcessStartInfo
        Dim sPickupUrl As String

        ' gDebugHealthVault switches both the platform endpoint and the pickup page between the
        ' test and live HealthVault environments.
        If gDebugHealthVault Then
            sDopuPath = "https://platform.healthvault-ppe.com/platform/wildcat.ashx"
            sPickupUrl = "https://account.healthvault-ppe.com/patientwelcome.aspx"
        Else
            sDopuPath = "https://platform.healthvault.com/platform/wildcat.ashx"
            sPickupUrl = "https://account.healthvault.com/patientwelcome.aspx"
        End If

        ' Validation comes before Save, so an invalid form is neither saved nor sent to the
        ' external process.
        If CheckFields() = False Then
            Exit Sub
        End If

        Save()

        ' The confirmation matters because a generated id makes the privacy statement, terms of
        ' use and related fields read-only.
        If MessageBox.Show("Are you sure that the entered text for the ""Privacy Statement"" and ""Terms of Use"" fieds are correct? Beyond this point these items can not be edited.", "Validation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try

                pbGenerateNewId.Enabled = False

                ' The path is joined directly, so gApplicationExeDirectory must already end with a
                ' directory separator.
                sProcess.FileName = gApplicationExeDirectory & "dopu.exe"

                ' Arguments are space-separated key=value pairs, and the practice name is wrapped
                ' in quotes so it may contain spaces.
                sProcess.Arguments = "command=child dropOffId="""" patientid="""" appid=YOUR_HEALTHVAULT_APP_ID url=" _
                                      & sDopuPath _
                                      & " question="""" answer=" & " file=" _
                                      & " name=""" + txtHVPracticeName.Text + """ type=1e1ccbfc-a55d-4d91-8940-fa2fbf73c195" _
                                      & " pickup=" & sPickupUrl _
                                      & " email=email.txt to-addr= to-name=" _
                                      & " from-addr=""" + "" + """ from-name= subject=""Health Information ready for pick-up"" debug=off"

                sProcess.WindowStyle = ProcessWindowStyle.Hidden

                LogErrorToFile("START DOPU")
                LogErrorToFile(sProcess.FileName)
                LogErrorToFile(sProcess.Arguments)

                ' WaitForExit holds the UI until the process ends, so the lookup in Finally sees
                ' whatever the process stored.
                Process.Start(sProcess).WaitForExit()

            Catch ex As Exception
                MessageBox.Show("Failed. Could not generate HealthVault ID." & vbCrLf & ex.ToString)
            Finally

                ' Finally runs after success or failure, so the stored id always decides the
                ' outcome. A non-empty id locks the inputs, and an empty one re-enables the button
                ' for another try.
                txtAppId.Text = GetHealthVaultId()
                If txtAppId.Text <> "" Then
                    txtPrivacyStatement.ReadOnly = True
                    txtTermsOfUse.ReadOnly = True
                    txtDomain.ReadOnly = True
                    txtFromName.ReadOnly = True
                    txtLogoPath.ReadOnly = True
                    SwFileOpen6.Enabled = False

                Else
                    pbGenerateNewId.Enabled = True
                    MessageBox.Show("Failed! Health Vault ID was not successfully generated. Please check the field items again and regenerate another ID.")
                End If

                'binding the control again so that it reads the new data in the dataset (This the only way that I found to make it work)
                Try
                    ' Suspending and resuming each binding manager makes txtAppId re-read the
                    ' current dataset value; any error here is ignored.
                    For Each xBinding As Binding In txtAppId.DataBindings
                        xBinding.BindingManagerBase.SuspendBinding()
                        xBinding.BindingManagerBase.ResumeBinding()
                    Next
                Catch ex As Exception

                End Try


            End Try

        End If

    End Sub

    ''' <summary>
    ''' Checks the fields in order, shows a message for the first failing one and returns False. The
    ''' from-name must be filled in, differ from the sample and contain no spaces. The domain must
    ''' be filled in, differ from the sample and have no "@".
    ''' </summary>
    Public Function CheckFields() As Boolean
        If txtFromName.Text = vbNullString Or txtFromName.Text = "JohnSmith" Then
            MessageBox.Show("Please enter the from-name in the ""From Name"" field which will be display on an email notification.")
            Return False
        Else
            If txtFromName.Text <> "" Then
                If HasSpaces(txtFromName.Text) = True Then
                    MessageBox.Show("Please enter the from-name with no spaces.  (example: JohnSmith)")
                    Return False
                End If
            End If
        End If
        If txtDomain.Text = vbNullString Or txtDomain.Text = "example555.com" Then
            MessageBox.Show("Please enter the domain in the ""Domain"" field which emails will be originated from.")
            Return False
        ElseIf txtDomain.Text.Contains("@") = True Then
            MessageBox.Show("Please use the correct format in the ""Domain"" field. Remove the ""@"" and continue. (example: ""your_domain.com"")")
            Return False
        ElseIf txtHVPracticeName.Text = vbNullString Then
            MessageBox.Show("Please enter the practice name in the ""Practice Name"" field before proceeding.")
            Return False
        ElseIf txtLogoPath.Text = vbNullString Then
            MessageBox.Show("Please select an office logo before proceeding.")
            Return False
        ElseIf txtPrivacyStatement.Text = vbNullString Then
            MessageBox.Show("Please enter the privacy statement in the ""Privacy Statement"" field for this application before proceeding.")
            Return False
        ElseIf txtTermsOfUse.Text = vbNullString Then
            MessageBox.Show("Please enter the terms of use in the ""Terms Of Use"" field for this application before proceeding.")
            Return False
        ElseIf txtEmailText.Text = vbNullString Then
            MessageBox.Show("Please enter the email text in the ""Email Text"" field for this application before proceeding.")
            Return False
        Else
            Try
                ' Image.FromFile throws for a missing or unreadable file, and that case is
                ' reported by the Catch below.
                Dim xImage As Image = Image.FromFile(txtLogoPath.Text)
                ' Either side over the limit rejects the logo; for example 120x61 fails, while
                ' 100x60 passes.
                If xImage.Size.Width > 120 Or xImage.Size.Height > 60 Then
                    MessageBox.Show("The image you have selected is to large.  Please select an office logo that is 120x60 pixels.")
                    Return False
                End If
            Catch ex As Exception
                MessageBox.Show("Error reading the logo image.  Please select an office logo that is 120x60 pixels.")
                Return False
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' The status label reports Active whenever any id text is present, including one loaded by
    ''' binding or set after generation.
    ''' </summary>
    Private Sub txtAppId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAppId.TextChanged
        If txtAppId.Text = vbNullString Then
            lblStatus.Text = "inActive"
        Else
            lblStatus.Text = "Active"
        End If
    End Sub

    ''' <summary>
    ''' Entering the box removes the gray sample and switches to black text, so the user types a
    ''' real value.
    ''' </summary>
    Private Sub txtDomain_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDomain.Enter
        If txtDomain.Text = "example555.com" Then
            txtDomain.Clear()
            txtDomain.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box restores the gray sample if it was left empty.
    ''' </summary>
    Private Sub txtDomain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDomain.Leave
        SetDomainExample()
    End Sub

    Private Sub SwTabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwTabControl1.SelectedIndexChanged
        ' Each time the HealthVault tab is shown, the samples are restored and, once an id exists, the
        ' same locking as after generation is applied again.
        If SwTabControl1.SelectedIndex = 4 Then
            SetDomainExample()
            SetFromNameExample()
            If txtAppId.Text <> "" Then
                txtPrivacyStatement.ReadOnly = True
                txtDomain.ReadOnly = True
                txtTermsOfUse.ReadOnly = True
                txtFromName.ReadOnly = True
                pbGenerateNewId.Enabled = False
                txtLogoPath.ReadOnly = True
                SwFileOpen6.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the gray sample when the box is empty or already holds the sample; a real domain is
    ''' never overwritten.
    ''' </summary>
    Private Sub SetDomainExample()
        If txtDomain.Text = vbNullString Or txtDomain.Text = "example555.com" Then
            txtDomain.Text = "example555.com"
            txtDomain.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Same rule as SetDomainExample, for the from-name box and its own sample.
    ''' </summary>
    Private Sub SetFromNameExample()
        If txtFromName.Text = vbNullString Or txtFromName.Text = "JohnSmith" Then
            txtFromName.Text = "JohnSmith"
            txtFromName.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Same Enter behaviour as the domain box: the sample is cleared and the text turns black.
    ''' </summary>
    Private Sub txtFromName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromName.Enter
        If txtFromName.Text = "JohnSmith" Then
            txtFromName.Clear()
            txtFromName.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtFromName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromName.Leave
        SetFromNameExample()
    End Sub


    ''' <summary>
    ''' Both Nothing and "" compare equal to Nothing in VB, so an empty string counts as having
    ''' spaces. Otherwise only the space character is checked; for example "AB C" returns True at
    ''' index 2 and "ABC" returns False.
    ''' </summary>
    Function HasSpaces(ByVal str As String) As Boolean
        'Checks if the string contains and empty space
        If str = Nothing Then
            HasSpaces = True
            Exit Function
        End If

        For index1 As Integer = 0 To str.Length - 1
            If str.Chars(index1) = " " Then
                HasSpaces = True
                Exit Function
            End If
        Next
        HasSpaces = False
    End Function

    Private Sub lnkHealthVault_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHealthVault.LinkClicked
        ' Process.Start on an address opens it with the system's default handler.
        Process.Start("http://www.microsoft.com/en-us/microsofthealth/products/microsoft-healthvault.aspx")
    End Sub

End Class
