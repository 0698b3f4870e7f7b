' Lets a user lay out a grid of custom buttons for one screen and keeps each button's caption,
' phrase, colour, category and phrase-edit flag in the custom_screens table, keyed by _ScreenId
' and a button id. LoadComplete calls LoadCustomSettings, which blanks every button through
' ResetButtonFields and then paints those that have a stored row. Clicking a button opens
' CustomScreenEditOptions to edit it in place. Holding the left button starts a drag through the
' tLeftClickHold timer, and dropping on another button moves or swaps the rows; the right-click
' menu copies one button and pastes its values over another. Each move, swap and paste ends by
' calling LoadCustomSettings again, while _copyButtonId and _copyButton carry the drag source and
' the copied button from one event to the next.
Imports melralin.solutions.swdbhelper
Imports System.Data.SqlClient
Imports melralin.solutions.swwindowcontrols
Imports melralin.solutions.globals
Partial Public Class CustomScreenEdit
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    ''' <summary>
    ''' Runs when the form finishes loading and reads the stored layout for _ScreenId straight into
    ''' the buttons; bnew is not consulted, so a new form loads the same way as an existing one.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        Me.ZTableName = "XXX"
        LoadCustomSettings()
    End Function

#Region "Button Design and Navigation"
    ''' <summary>
    ''' One handler serves every SwButtonCustom button listed, and sender is the button that was
    ''' clicked.
    ''' </summary>
    Private Sub SwButtonCustom_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwButtonCustom2.Click, SwButtonCustom3.Click, SwButtonCustom4.Click, SwButtonCustom5.Click, SwButtonCustom6.Click, SwButtonCustom7.Click, SwButtonCustom8.Click, SwButtonCustom9.Click, SwButtonCustom10.Click, SwButtonCustom11.Click, SwButtonCustom12.Click, SwButtonCustom13.Click, SwButtonCustom14.Click, SwButtonCustom15.Click, SwButtonCustom16.Click, SwButtonCustom17.Click, SwButtonCustom18.Click, SwButtonCustom19.Click, SwButtonCustom20.Click, SwButtonCustom21.Click, SwButtonCustom22.Click, SwButtonCustom23.Click, SwButtonCustom40.Click, SwButtonCustom41.Click, SwButtonCustom1.Click, SwButtonCustom24.Click, SwButtonCustom25.Click, SwButtonCustom26.Click, SwButtonCustom27.Click, SwButtonCustom28.Click, SwButtonCustom29.Click, SwButtonCustom30.Click, SwButtonCustom31.Click, SwButtonCustom32.Click, SwButtonCustom33.Click, SwButtonCustom34.Click, SwButtonCustom35.Click, SwButtonCustom36.Click, SwButtonCustom37.Click, SwButtonCustom38.Click, SwButtonCustom39.Click, SwButtonCustom42.Click, SwButtonCustom43.Click, SwButtonCustom44.Click, SwButtonCustom45.Click, SwButtonCustom46.Click, SwButtonCustom47.Click, SwButtonCustom48.Click
        Dim tmpSwButtonCustom As swButtonCustom = CType(sender, swButtonCustom)
        ' After ShowDialog returns, the button's My* values are read back below, so any change the
        ' dialog made to them shows on the button at once; Using disposes the dialog afterwards.
        Using custForm As New CustomScreenEditOptions(_ScreenId, tmpSwButtonCustom)
            custForm.ShowDialog()
        End Using
        ' An empty MyButtonText marks an unused slot, which is shown blank and transparent
        ' whatever MyColor holds.
        If Not tmpSwButtonCustom.MyButtonText = "" Then
            tmpSwButtonCustom.Text = tmpSwButtonCustom.MyButtonText
            tmpSwButtonCustom.BackColor = tmpSwButtonCustom.MyColor
        Else
            tmpSwButtonCustom.Text = ""
            tmpSwButtonCustom.BackColor = Color.Transparent
        End If
    End Sub


    Public Overrides Function SaveComplete() As Boolean

    End Function


    ''' <summary>
    ''' Rewrites this screen's whole layout: all rows for _ScreenId are deleted, then one row is
    ''' inserted for each swButtonCustom found directly in ctl.Controls that has text. Buttons
    ''' inside nested containers of ctl are not visited, and blank buttons get no row, which is why
    ''' LoadCustomSettings later shows them blank.
    ''' </summary>
    Private Sub SaveCustomSettings(ByVal ctl As Control)
        Dim rowVersion As String
        Try
            Dim i As Integer = 1
            Dim sSQL As String = "delete from custom_screens where screen_id = " & Me._ScreenId.ToString
            swdbhelper.dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSQL)

            For Each childControl As Control In ctl.Controls
                If TypeOf (childControl) Is swButtonCustom Then

                    Dim btn As swButtonCustom = CType(childControl, swButtonCustom)

                    If Not btn.MyButtonText = "" Then  'does button have text
                        Dim color As Color = btn.MyColor
                        Dim buttonId As Integer = btn.MyButtonId
                        ' The local rowVersion fills the allow_phrase_edit column with "Y" or
                        ' empty text, while row_version always receives the literal 1;
                        ' LoadCustomSettings treats only "Y" as enabled.
                        If btn.MyAllowPhraseEdit = True Then
                            rowVersion = "Y"
                        Else
                            rowVersion = ""
                        End If
                        ' button_color gets the ARGB integer and button_color_name gets
                        ' Color.Name, which is a known colour's name such as "Red" or, for a
                        ' colour built from ARGB values, its lowercase hex such as "ff336699";
                        ' LoadCustomSettings uses that name to choose how to rebuild the colour.
                        ' Text values go through FixQuotesForSql before being quoted.
                        sSQL = "insert into custom_screens " & _
                        "(screen_id, button_id, button_text, button_phrase, button_color, button_color_name, category, allow_phrase_edit, row_version) " & _
                        "values (" & Me._ScreenId.ToString & "," & _
                                    buttonId.ToString & ",'" & _
                                    swglobals.FixQuotesForSql(btn.MyButtonText) & "','" & _
                                    swglobals.FixQuotesForSql(btn.MyPhrase) & "'," & _
                                    color.ToArgb.ToString & ",'" & _
                                    color.Name & "','" & _
                                    swglobals.FixQuotesForSql(btn.MyCategory) & "', '" & _
                                    rowVersion & "',1)"
                        swdbhelper.dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSQL)
                    End If
                End If
                i = i + 1
            Next
        Catch ex As Exception
            ' Any exception ends the loop, so buttons after the failing one get no row.
            swglobals.GlobalErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks every button first so that slots without a row end up empty, then for each stored row
    ''' of _ScreenId scans the form's direct controls for the swButtonCustom whose ZButtonId equals
    ''' button_id and copies the row into it. Reader columns are button_id 0, text 1, phrase 2,
    ''' colour integer 3, category 4, colour name 5 and allow_phrase_edit 6.
    ''' </summary>
    Private Sub LoadCustomSettings()

            Dim rs As SqlDataReader = Nothing
            Dim i As Integer = 1
            ResetButtonFields()

            Try
                Dim sSQL As String = "select button_id, button_text, button_phrase, button_color, category, button_color_name, allow_phrase_edit " & _
                                     "from custom_screens where screen_id = " & Me._ScreenId.ToString
                swdbhelper.dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSQL)
                rs = swdbhelper.dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, sSQL)
                While rs.Read
                    For Each ctl As Control In MyBase.Controls
                        If TypeOf (ctl) Is swButtonCustom Then
                            Dim btn As swButtonCustom = CType(ctl, swButtonCustom)
                            If btn.ZButtonId = rs.GetInt32(0) Then
                                btn.MyButtonText = rs.Item(1).ToString
                                btn.MyPhrase = rs.Item(2).ToString
                                ' A name starting with "ff" in any case is taken as an opaque ARGB
                                ' hex, so the integer in button_color is used; any other name,
                                ' e.g. "Red" or "Transparent", goes through Color.FromName. A name
                                ' shorter than two characters makes Substring throw, which ends
                                ' the load in the Catch with the remaining rows unread.
                                If Not rs.Item(5).ToString.Substring(0, 2).ToUpper = "FF" Then
                                    btn.MyColor = Color.FromName(rs.Item(5).ToString)
                                Else
                                    btn.MyColor = Color.FromArgb(CInt(rs.Item(3)))
                                End If
                                btn.MyCategory = rs.Item(4).ToString

                                btn.BackColor = btn.MyColor
                                btn.Text = btn.MyButtonText

                                ' Only "Y" turns phrase editing on; empty text or any other value
                                ' turns it off.
                                If swglobals.sNullToEmpty(rs(6)) = "Y" Then
                                    btn.MyAllowPhraseEdit = True
                                Else
                                    btn.MyAllowPhraseEdit = False
                                End If
                            End If
                        End If
                        i = i + 1
                    Next
                End While
            Catch ex As Exception
                swglobals.GlobalErrorHandler(ex)
            Finally
            ' Closes the reader after both success and error; rs is still Nothing if ExecuteReader
            ' itself threw.
            If Not rs Is Nothing Then rs.Close()
            End Try

    End Sub
#End Region

#Region "Button Moving and Copying"
    ''' <summary>
    ''' Task 1 moves the dragged row, whose id _copyButtonId was recorded when the drag began, to
    ''' the empty target id; any other task swaps the two ids in one UPDATE. Example: with
    ''' _copyButtonId 3 and newButtonId 7, the row with id 7 becomes 3 and the row with 3 becomes 7.
    ''' Dropping a button on itself leaves its row unchanged in both forms, and the Finally reloads
    ''' the buttons whether or not the update worked.
    ''' </summary>
    Private Sub UpdateCustomSettings(ByVal task As Integer, ByVal newButtonId As Integer)
        Try
            Dim sql As String
            If task = 1 Then
                sql = "update custom_screens set button_id= " & newButtonId.ToString & _
                    " where button_id=" & _copyButtonId.ToString & " and screen_id=" & _ScreenId.ToString
            Else
                ' The WHERE IN limits the CASE to the two rows, so its lack of an ELSE never sets
                ' another button's id to NULL.
                sql = "update custom_screens set button_id= CASE WHEN button_id=" & newButtonId.ToString & " THEN " & _copyButtonId.ToString & _
                " WHEN button_id=" & _copyButtonId.ToString & " THEN " & newButtonId.ToString & " END WHERE button_id IN(" & newButtonId.ToString & "," & _copyButtonId.ToString & ") and  screen_id=" & _ScreenId.ToString
            End If
            dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sql)
        Catch ex As Exception
            ' Errors are shown here directly rather than through GlobalErrorHandler: a fixed
            ' message, then the full exception text.
            MessageBox.Show("Error. Failed to update custom settings.")
            MessageBox.Show(ex.ToString)
        Finally
            LoadCustomSettings()
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the button under the cursor when a drag ends. After confirmation the rows are
    ''' swapped if the target shows text and moved if it is blank; the choice depends only on the
    ''' target's Text, not on e.Effect, and answering No leaves the table untouched.
    ''' </summary>
    Private Sub SwButtonCustom_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SwButtonCustom1.DragDrop, SwButtonCustom2.DragDrop, SwButtonCustom3.DragDrop, SwButtonCustom4.DragDrop, SwButtonCustom5.DragDrop, SwButtonCustom6.DragDrop, SwButtonCustom7.DragDrop, SwButtonCustom8.DragDrop, SwButtonCustom9.DragDrop, SwButtonCustom10.DragDrop, SwButtonCustom11.DragDrop, SwButtonCustom12.DragDrop, SwButtonCustom13.DragDrop, SwButtonCustom14.DragDrop, SwButtonCustom15.DragDrop, SwButtonCustom16.DragDrop, SwButtonCustom17.DragDrop, SwButtonCustom18.DragDrop, SwButtonCustom40.DragDrop, SwButtonCustom41.DragDrop, SwButtonCustom19.DragDrop, SwButtonCustom20.DragDrop, SwButtonCustom21.DragDrop, SwButtonCustom22.DragDrop, SwButtonCustom23.DragDrop, SwButtonCustom24.DragDrop, SwButtonCustom25.DragDrop, SwButtonCustom26.DragDrop, SwButtonCustom27.DragDrop, SwButtonCustom28.DragDrop, SwButtonCustom29.DragDrop, SwButtonCustom30.DragDrop, SwButtonCustom31.DragDrop, SwButtonCustom32.DragDrop, SwButtonCustom33.DragDrop, SwButtonCustom34.DragDrop, SwButtonCustom35.DragDrop, SwButtonCustom36.DragDrop, SwButtonCustom37.DragDrop, SwButtonCustom38.DragDrop, SwButtonCustom39.DragDrop, SwButtonCustom42.DragDrop, SwButtonCustom43.DragDrop, SwButtonCustom44.DragDrop, SwButtonCustom45.DragDrop, SwButtonCustom46.DragDrop, SwButtonCustom47.DragDrop, SwButtonCustom48.DragDrop
        Dim drop As DialogResult = MessageBox.Show("Are you sure you wish to update these changes?", "Validation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If drop = DialogResult.Yes Then
            Dim target As swButtonCustom = CType(sender, swButtonCustom)
            If Not target.Text = "" Then
                UpdateCustomSettings(2, target.MyButtonId)
            Else
                UpdateCustomSettings(1, target.MyButtonId)
            End If
            ' The buttons were already repainted by the reload inside UpdateCustomSettings; focus
            ' then goes to the drop target.
            target.Select()
        End If
    End Sub


    ''' <summary>
    ''' Buttons with MyButtonId of 0 or less refuse drops. KeyState is a bit set in which 1 is the
    ''' left mouse button and 8 is Ctrl, so 9 means exactly left button plus Ctrl and shows Copy;
    ''' any other combination, e.g. 13 with Shift also held, shows Move.
    ''' </summary>
    Private Sub SwButtonCustom_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SwButtonCustom1.DragEnter, SwButtonCustom2.DragEnter, SwButtonCustom3.DragEnter, SwButtonCustom4.DragEnter, SwButtonCustom5.DragEnter, SwButtonCustom6.DragEnter, SwButtonCustom7.DragEnter, SwButtonCustom8.DragEnter, SwButtonCustom9.DragEnter, SwButtonCustom10.DragEnter, SwButtonCustom11.DragEnter, SwButtonCustom12.DragEnter, SwButtonCustom13.DragEnter, SwButtonCustom14.DragEnter, SwButtonCustom15.DragEnter, SwButtonCustom16.DragEnter, SwButtonCustom17.DragEnter, SwButtonCustom18.DragEnter, SwButtonCustom40.DragEnter, SwButtonCustom41.DragEnter, SwButtonCustom19.DragEnter, SwButtonCustom20.DragEnter, SwButtonCustom21.DragEnter, SwButtonCustom22.DragEnter, SwButtonCustom23.DragEnter, SwButtonCustom24.DragEnter, SwButtonCustom25.DragEnter, SwButtonCustom26.DragEnter, SwButtonCustom27.DragEnter, SwButtonCustom28.DragEnter, SwButtonCustom29.DragEnter, SwButtonCustom30.DragEnter, SwButtonCustom31.DragEnter, SwButtonCustom32.DragEnter, SwButtonCustom33.DragEnter, SwButtonCustom34.DragEnter, SwButtonCustom35.DragEnter, SwButtonCustom36.DragEnter, SwButtonCustom37.DragEnter, SwButtonCustom38.DragEnter, SwButtonCustom39.DragEnter, SwButtonCustom42.DragEnter, SwButtonCustom43.DragEnter, SwButtonCustom44.DragEnter, SwButtonCustom45.DragEnter, SwButtonCustom46.DragEnter, SwButtonCustom47.DragEnter, SwButtonCustom48.DragEnter
        Dim button As swButtonCustom = CType(sender, swButtonCustom)
        If button.MyButtonId > 0 Then
            If e.KeyState = 9 Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A left press does not start a drag at once: it arms tLeftClickHold with the pressed button
    ''' in its Tag, and the drag begins only if the timer ticks before MouseUp. A right press stores
    ''' the button in the context menu's Tag, where the Opening and ItemClicked handlers read it,
    ''' and shows the menu at the cursor.
    ''' </summary>
    Private Sub SwButtonCustom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SwButtonCustom1.MouseDown, SwButtonCustom2.MouseDown, SwButtonCustom3.MouseDown, SwButtonCustom4.MouseDown, SwButtonCustom5.MouseDown, SwButtonCustom6.MouseDown, SwButtonCustom7.MouseDown, SwButtonCustom8.MouseDown, SwButtonCustom9.MouseDown, SwButtonCustom10.MouseDown, SwButtonCustom11.MouseDown, SwButtonCustom12.MouseDown, SwButtonCustom13.MouseDown, SwButtonCustom14.MouseDown, SwButtonCustom15.MouseDown, SwButtonCustom16.MouseDown, SwButtonCustom17.MouseDown, SwButtonCustom18.MouseDown, SwButtonCustom40.MouseDown, SwButtonCustom41.MouseDown, SwButtonCustom19.MouseDown, SwButtonCustom20.MouseDown, SwButtonCustom21.MouseDown, SwButtonCustom22.MouseDown, SwButtonCustom23.MouseDown, SwButtonCustom24.MouseDown, SwButtonCustom25.MouseDown, SwButtonCustom26.MouseDown, SwButtonCustom27.MouseDown, SwButtonCustom28.MouseDown, SwButtonCustom29.MouseDown, SwButtonCustom30.MouseDown, SwButtonCustom31.MouseDown, SwButtonCustom32.MouseDown, SwButtonCustom33.MouseDown, SwButtonCustom34.MouseDown, SwButtonCustom35.MouseDown, SwButtonCustom36.MouseDown, SwButtonCustom37.MouseDown, SwButtonCustom38.MouseDown, SwButtonCustom39.MouseDown, SwButtonCustom42.MouseDown, SwButtonCustom43.MouseDown, SwButtonCustom44.MouseDown, SwButtonCustom45.MouseDown, SwButtonCustom46.MouseDown, SwButtonCustom47.MouseDown, SwButtonCustom48.MouseDown
        Dim button As swButtonCustom = CType(sender, swButtonCustom)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            _IsLeftMouseDown = True
            tLeftClickHold.Enabled = True
            tLeftClickHold.Tag = button
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            _isRightMouseDown = True
            CustomScreenContext.Tag = button
            CustomScreenContext.Show(Control.MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled first so that one long press starts at most one drag, and blank
    ''' buttons cannot be dragged. _copyButtonId must be set before DoDragDrop, which does not
    ''' return until the drop is over, because the DragDrop handler reads it through
    ''' UpdateCustomSettings.
    ''' </summary>
    Private Sub tLeftClickHold_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tLeftClickHold.Tick
        Dim button As swButtonCustom = CType(tLeftClickHold.Tag, swButtonCustom)
        tLeftClickHold.Enabled = False
        If Not button Is Nothing Then
            If Not button.MyButtonText = "" Then
                _copyButtonId = button.MyButtonId
                button.DoDragDrop(button, DragDropEffects.Copy Or DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releasing the left button before the timer ticks disarms it and clears the stored button, so
    ''' a short click never starts a drag.
    ''' </summary>
    Private Sub SwButtonCustom1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SwButtonCustom1.MouseUp, SwButtonCustom2.MouseUp, SwButtonCustom3.MouseUp, SwButtonCustom4.MouseUp, SwButtonCustom5.MouseUp, SwButtonCustom6.MouseUp, SwButtonCustom7.MouseUp, SwButtonCustom8.MouseUp, SwButtonCustom9.MouseUp, SwButtonCustom10.MouseUp, SwButtonCustom11.MouseUp, SwButtonCustom12.MouseUp, SwButtonCustom13.MouseUp, SwButtonCustom14.MouseUp, SwButtonCustom15.MouseUp, SwButtonCustom16.MouseUp, SwButtonCustom17.MouseUp, SwButtonCustom18.MouseUp, SwButtonCustom40.MouseUp, SwButtonCustom41.MouseUp, SwButtonCustom19.MouseUp, SwButtonCustom20.MouseUp, SwButtonCustom21.MouseUp, SwButtonCustom22.MouseUp, SwButtonCustom23.MouseUp, SwButtonCustom24.MouseUp, SwButtonCustom25.MouseUp, SwButtonCustom26.MouseUp, SwButtonCustom27.MouseUp, SwButtonCustom28.MouseUp, SwButtonCustom29.MouseUp, SwButtonCustom30.MouseUp, SwButtonCustom31.MouseUp, SwButtonCustom32.MouseUp, SwButtonCustom33.MouseUp, SwButtonCustom34.MouseUp, SwButtonCustom35.MouseUp, SwButtonCustom36.MouseUp, SwButtonCustom37.MouseUp, SwButtonCustom38.MouseUp, SwButtonCustom39.MouseUp, SwButtonCustom42.MouseUp, SwButtonCustom43.MouseUp, SwButtonCustom44.MouseUp, SwButtonCustom45.MouseUp, SwButtonCustom46.MouseUp, SwButtonCustom47.MouseUp, SwButtonCustom48.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            _IsLeftMouseDown = False
            tLeftClickHold.Enabled = False
            tLeftClickHold.Tag = Nothing
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            _isRightMouseDown = False
        End If
    End Sub

    ''' <summary>
    ''' Both items start disabled each time the menu opens. Copy is enabled only for a button
    ''' showing text; Paste is enabled once any button has been copied, even when the menu is opened
    ''' on that same button.
    ''' </summary>
    Private Sub ContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CustomScreenContext.Opening
        Dim button As swButtonCustom = CType(CustomScreenContext.Tag, swButtonCustom)

        miCopy.Enabled = False
        miPaste.Enabled = False

        If Not button Is Nothing Then
            If Not button.Text = "" Then
                miCopy.Enabled = True
            End If
        End If
        If Not _copyButton Is Nothing Then
            miPaste.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The menu's Tag still holds the button that was right-clicked when the menu was shown.
    ''' </summary>
    Private Sub ContextMenuStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CustomScreenContext.ItemClicked
        CustomScreenContext.Close()
        Dim button As swButtonCustom = CType(CustomScreenContext.Tag, swButtonCustom)

        If e.ClickedItem Is miCopy Then
            ' _copyButton keeps a reference to the control rather than its values, so a later
            ' paste writes whatever that button holds at paste time.
            _copyButton = button
        End If

        If e.ClickedItem Is miPaste Then
            ' The copied button's values replace the clicked button's row, under its id. After the
            ' reload, the button with that id is selected.
            PasteCustomButtom(_copyButton, button.MyButtonId)
            For Each ctl As Control In MyBase.Controls
                If TypeOf (ctl) Is swButtonCustom Then
                    Dim btn As swButtonCustom = CType(ctl, swButtonCustom)
                    If btn.MyButtonId = button.MyButtonId Then
                        btn.Select()
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the source button's text, phrase, colour, category and phrase-edit flag as the row
    ''' for newId: the target's old row is deleted with a parameterised statement, then a new one is
    ''' inserted with the same column layout as SaveCustomSettings. Nothing is written when the
    ''' source shows no text, yet the Finally still reloads all buttons; pasting a button onto
    ''' itself deletes and re-inserts the same values.
    ''' </summary>
    Private Sub PasteCustomButtom(ByVal customButton As swButtonCustom, ByVal newId As Integer)
        Dim rowVersion As String
        Dim i As Integer = 1
        Dim color As Color = customButton.MyColor
        Dim buttonId As Integer = newId
        If customButton.MyAllowPhraseEdit = True Then
            rowVersion = "Y"
        Else
            rowVersion = ""
        End If
        Try
            If Not customButton.Text = "" Then  'does button have text
                swdbhelper.dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, "delete from custom_screens where screen_id = @screenId and button_id = @buttonId", _
                    New SqlParameter("@screenId", Me._ScreenId), New SqlParameter("@buttonId", buttonId))

                Dim sSQL As String = "insert into custom_screens " & _
                "(screen_id, button_id, button_text, button_phrase, button_color, button_color_name, category, allow_phrase_edit, row_version) " & _
                "values (" & Me._ScreenId.ToString & "," & _
                        buttonId.ToString & ",'" & _
                        swglobals.FixQuotesForSql(customButton.MyButtonText) & "','" & _
                        swglobals.FixQuotesForSql(customButton.MyPhrase) & "'," & _
                        color.ToArgb.ToString & ",'" & _
                        color.Name & "','" & _
                        swglobals.FixQuotesForSql(customButton.MyCategory) & "', '" & _
                        rowVersion & "',1)"
                swdbhelper.dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSQL)
            End If
        Catch ex As Exception
            swglobals.GlobalErrorHandler(ex)
        Finally
            LoadCustomSettings()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Blanks each swButtonCustom directly on the form by clearing its text, phrase, colour and
    ''' caption and making its back colour transparent. MyCategory, MyAllowPhraseEdit and the ids
    ''' keep their previous values.
    ''' </summary>
    Private Sub ResetButtonFields()
        For Each ctl As Control In MyBase.Controls
            If TypeOf (ctl) Is swButtonCustom Then
                Dim btn As swButtonCustom = CType(ctl, swButtonCustom)
                btn.MyButtonText = ""
                btn.MyColor = Color.Transparent
                btn.MyPhrase = ""
                btn.BackColor = Color.Transparent
                btn.Text = ""
            End If
        Next
    End Sub

End Class
