' Custom screen button layouts: the Custom Screen list, its layout editor and the button options dialog.
' Each test works on a screen of its own, so the custom_screens rows of one never meet another's.
Public Class CustomScreenTests

    ''' <summary>
    ''' Binding flags for the private instance members that the tests reach by reflection.
    ''' </summary>
    Private Const Instance As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ' Opens the list from the main menu, selects the screen and presses Edit, as users open the layout editor.
    Private Function OpenEditor(ByVal screenId As Integer) As CustomScreenEdit
        Dim list As CustomScreen = Ui.OpenFromMenu(Of CustomScreen)(TestHost.Main.miCustomScreen)
        ' Rows are matched by their id text; First throws if the screen is not in the list.
        list.lvScreens.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = CStr(screenId)).Selected = True
        list.pbEdit.PerformClick()
        list.Close()
        Return Ui.Newest(Of CustomScreenEdit)()
    End Function

    Private Function Btn(ByVal editor As CustomScreenEdit, ByVal buttonId As Integer) As Melralin.Solutions.swWindowControls.swButtonCustom
        ' Finds the layout button by its ZButtonId; First throws when no button has that id.
        Return editor.Controls.OfType(Of Melralin.Solutions.swWindowControls.swButtonCustom)().First(Function(b) b.ZButtonId = buttonId)
    End Function

    ' Clicks a layout button and runs action on the options dialog it opens modally; closes the dialog if still open.
    Private Sub WithOptions(ByVal button As Melralin.Solutions.swWindowControls.swButtonCustom, ByVal action As Action(Of CustomScreenEditOptions))
        ' An exception inside the tick handler would not reach the test. It is caught there, kept
        ' here, and rethrown once PerformClick returns.
        Dim failure As Exception = Nothing
        ' The WinForms timer ticks while the modal dialog's message loop runs, so it must be
        ' started before PerformClick blocks.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As CustomScreenEditOptions = Application.OpenForms.OfType(Of CustomScreenEditOptions)().FirstOrDefault()
                                   ' The dialog can be listed in OpenForms before it is shown, so
                                   ' the handler also waits for Visible.
                                   If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                   timer.Stop()
                                   Try
                                       action(dlg)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   ' The action may already have closed the dialog, for example
                                   ' through a successful Save. A failed Save leaves it open, and
                                   ' it is closed here so PerformClick can return.
                                   If dlg.Visible Then dlg.Close()
                               End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        If failure IsNot Nothing Then Throw New Exception("in the options dialog", failure)
    End Sub

    Private Sub AddRow(ByVal screenId As Integer, ByVal buttonId As Integer, ByVal text As String, Optional ByVal colorName As String = "Green", Optional ByVal colorArgb As Integer = -16744448)
        ' Seeds one button row with named parameters. The phrase repeats the text, the category is
        ' Plan, phrase editing is allowed, and row_version is 1. The colour name and ARGB value
        ' are passed as a pair.
        Scalar("INSERT INTO custom_screens (screen_id, button_id, button_text, button_phrase, button_color, button_color_name, category, allow_phrase_edit, row_version) VALUES (@s, @b, @t, @t, @c, @n, 'Plan', 'Y', 1)",
               New SqlParameter("@s", screenId), New SqlParameter("@b", buttonId), New SqlParameter("@t", text), New SqlParameter("@c", colorArgb), New SqlParameter("@n", colorName))
    End Sub

    Private Function ButtonText(ByVal screenId As Integer, ByVal buttonId As Integer) As Object
        ' The tests read a Nothing result as "no row for this button".
        Return Scalar("SELECT button_text FROM custom_screens WHERE screen_id = @s AND button_id = @b", New SqlParameter("@s", screenId), New SqlParameter("@b", buttonId))
    End Function

    ' Raises a control event the way the user's mouse does (the On* methods are protected).
    Private Sub Raise(ByVal ctl As Object, ByVal method As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(method, Instance).Invoke(ctl, New Object() {e})
    End Sub

    ' Drags one button onto another. The hold timer's Tick stores the dragged id before DoDragDrop, which has no
    ' pointer to follow here, so the id is stored as it does; then the target gets DragEnter and DragDrop.
    Private Function Drag(ByVal editor As CustomScreenEdit, ByVal source As Melralin.Solutions.swWindowControls.swButtonCustom, ByVal target As Melralin.Solutions.swWindowControls.swButtonCustom, ByVal answer As DialogResult) As DragDropEffects
        GetType(CustomScreenEdit).GetField("_copyButtonId", Instance).SetValue(editor, source.MyButtonId)
        ' The data object wraps the source button, and Copy and Move are allowed. The target's
        ' handlers set e.Effect, which Drag returns.
        Dim e As New DragEventArgs(New DataObject(source), 1, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
        Raise(target, "OnDragEnter", e)
        ' The drop asks for confirmation, which is answered with the given result.
        Ui.Answering(answer, Sub() Raise(target, "OnDragDrop", e))
        Return e.Effect
    End Function

    ' Right-clicks a button and picks an item of its context menu (a click on an item raises the menu's ItemClicked).
    Private Sub Pick(ByVal editor As CustomScreenEdit, ByVal button As Melralin.Solutions.swWindowControls.swButtonCustom, ByVal item As ToolStripMenuItem)
        ' The right-button press is what enables or disables the menu items for that button, so it
        ' must come before the item is clicked.
        Raise(button, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        ' Clicking a disabled item would do nothing and hide the failure, so the item must be
        ' enabled first.
        Assert.IsTrue(item.Enabled, item.Text & " enabled")
        Raise(editor.CustomScreenContext, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
    End Sub

    <Test>
    Public Sub ListShowsTheCustomScreensOfLanguageOne()
        Dim list As CustomScreen = Ui.OpenFromMenu(Of CustomScreen)(TestHost.Main.miCustomScreen)
        ' Every screen the list shows has an id in 75–81 or 161–174, and the count must equal the
        ' language-1 workflow_items rows in those ranges.
        Dim ids As List(Of Integer) = list.lvScreens.Items.Cast(Of ListViewItem)().Select(Function(i) CInt(i.Text)).ToList()
        list.Close()
        Assert.AreEqual(CInt(Scalar("SELECT COUNT(*) FROM workflow_items WHERE (screen_id BETWEEN 75 AND 81 OR screen_id BETWEEN 161 AND 174) AND language_id = 1")), ids.Count)
        Assert.IsTrue(ids.All(Function(i) (i >= 75 And i <= 81) Or (i >= 161 And i <= 174)))
        Assert.Contains(77, ids)
    End Sub

    <Test>
    Public Sub EditOpensTheLayoutOfTheSelectedScreen()
        Dim editor As CustomScreenEdit = OpenEditor(76)
        Assert.AreEqual("CustomScreenEdit - " & CStr(Scalar("SELECT name FROM workflow_items WHERE screen_id = 76 AND language_id = 1")), editor.Text)
        ' Counts distinct ids, so 48 different button ids must be present in the layout.
        Assert.AreEqual(48, editor.Controls.OfType(Of Melralin.Solutions.swWindowControls.swButtonCustom)().Select(Function(b) b.ZButtonId).Distinct().Count())
        editor.Close()
    End Sub

    <Test>
    Public Sub EditWithoutSelectionAsksForARow()
        Dim list As CustomScreen = Ui.OpenFromMenu(Of CustomScreen)(TestHost.Main.miCustomScreen)
        Dim seen As List(Of String) = Ui.Answering(DialogResult.OK, Sub() list.pbEdit.PerformClick())
        list.Close()
        CollectionAssert.AreEqual({"Please select a row before pressing Edit"}, seen)
    End Sub

    <Test>
    Public Sub LoadShowsCaptionsAndColoursOnTheButtonsWithTheirIds()
        ' This row has colour name Red with a zero colour value. The button still loads red, so
        ' the name sets the colour.
        AddRow(75, 5, "Named colour", "Red", 0)
        ' A name written as ARGB hex loads as that exact colour.
        AddRow(75, 40, "Argb colour", "FF123456", &HFF123456)
        Dim editor As CustomScreenEdit = OpenEditor(75)
        Dim named As Melralin.Solutions.swWindowControls.swButtonCustom = Btn(editor, 5)
        Assert.AreEqual("Named colour", named.Text)
        Assert.AreEqual(Color.Red.ToArgb(), named.BackColor.ToArgb())
        Assert.AreEqual("Plan", named.MyCategory)
        Assert.IsTrue(named.MyAllowPhraseEdit)
        Assert.AreEqual(&HFF123456, Btn(editor, 40).BackColor.ToArgb())
        ' Only the two seeded buttons get captions; the others on screen 75 stay blank.
        Assert.AreEqual(2, editor.Controls.OfType(Of Melralin.Solutions.swWindowControls.swButtonCustom)().Count(Function(b) b.Text <> ""))
        editor.Close()
    End Sub

    <Test>
    Public Sub OptionsSaveWritesTheClickedButtonsRow()
        Dim editor As CustomScreenEdit = OpenEditor(161)
        Dim button As Melralin.Solutions.swWindowControls.swButtonCustom = Btn(editor, 7)
        WithOptions(button, Sub(dlg)
                                dlg.txtButtonText.Text = "Knee"
                                dlg.cmbButtonColor.Color = Color.Orange
                                dlg.cmbPrintIn.Text = "Objective"
                                dlg.txtPhrase.Text = "Knee swollen."
                                dlg.cbAllowEdit.Checked = True
                                ' Save updates the clicked button at once and writes its row. The
                                ' print-in text is stored as the category, the colour by name, and
                                ' the checkbox as Y.
                                dlg.Save()
                            End Sub)
        Assert.AreEqual("Knee", button.Text)
        Assert.AreEqual(Color.Orange.ToArgb(), button.BackColor.ToArgb())
        Using r As SqlDataReader = New SqlCommand("SELECT button_text, button_phrase, button_color, button_color_name, category, allow_phrase_edit FROM custom_screens WHERE screen_id = 161 AND button_id = 7", gDBConnection1).ExecuteReader()
            Assert.IsTrue(r.Read())
            CollectionAssert.AreEqual({"Knee", "Knee swollen.", Color.Orange.ToArgb(), "Orange", "Objective", "Y"}, {r(0), r(1), r(2), r(3), r(4), r(5)})
        End Using
        editor.Close()
    End Sub

    <Test>
    Public Sub OptionsLoadCopiesTheButtonAndPicksThePrintInList()
        AddRow(79, 3, "Reflexes")
        Dim editor As CustomScreenEdit = OpenEditor(79)
        Dim text As String = Nothing, color As Color, sections As New List(Of String)
        WithOptions(Btn(editor, 3), Sub(dlg)
                                        text = dlg.txtButtonText.Text
                                        color = dlg.cmbButtonColor.Color
                                        ' The print-in choices come from the combo's DataTable.
                                        ' For this screen they include History but not Subjective.
                                        sections = CType(dlg.cmbPrintIn.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("item_text"))).ToList()
                                    End Sub)
        editor.Close()
        Assert.AreEqual("Reflexes", text)
        Assert.AreEqual(Color.Green.ToArgb(), color.ToArgb())
        Assert.Contains("History", sections)
        Assert.IsFalse(sections.Contains("Subjective"))
    End Sub

    <Test>
    Public Sub OptionsDialogIsDisposedOnceClosed()
        Dim editor As CustomScreenEdit = OpenEditor(78)
        Dim dialog As CustomScreenEditOptions = Nothing
        WithOptions(Btn(editor, 9), Sub(dlg) dialog = dlg)
        editor.Close()
        ' The options dialog must be disposed by the time the editor has closed.
        Assert.IsTrue(dialog.IsDisposed)
    End Sub

    <Test>
    Public Sub ArgbColourSurvivesAnEditAndReload()
        AddRow(77, 10, "Teal", "FF336699", &HFF336699)
        Dim editor As CustomScreenEdit = OpenEditor(77)
        WithOptions(Btn(editor, 10), Sub(dlg)
                                         dlg.txtButtonText.Text = "Teal edited"
                                         dlg.Save()
                                     End Sub)
        editor.Close()
        ' After an edit, an ARGB-hex colour name is stored in lowercase, and reloading still gives
        ' the same colour.
        Assert.AreEqual("ff336699", Scalar("SELECT button_color_name FROM custom_screens WHERE screen_id = 77 AND button_id = 10"))
        editor = OpenEditor(77)
        Assert.AreEqual(&HFF336699, Btn(editor, 10).BackColor.ToArgb())
        editor.Close()
    End Sub

    <Test>
    Public Sub OptionsSaveNeedsColourSectionAndPhrase()
        Dim editor As CustomScreenEdit = OpenEditor(162)
        Dim seen As List(Of String) = Nothing, stillOpen As Boolean
        WithOptions(Btn(editor, 8), Sub(dlg)
                                        dlg.txtButtonText.Text = "Nothing else"
                                        ' An empty colour together with no section and no phrase
                                        ' gives one message naming all three. The dialog stays
                                        ' open, and no row is written.
                                        dlg.cmbButtonColor.Color = Color.Empty
                                        seen = Ui.Answering(DialogResult.OK, Sub() dlg.Save())
                                        stillOpen = dlg.Visible
                                    End Sub)
        editor.Close()
        Assert.IsTrue(stillOpen)
        StringAssert.Contains("select a color", seen.Single())
        StringAssert.Contains("section", seen.Single())
        StringAssert.Contains("enter a Phrase", seen.Single())
        Assert.IsNull(ButtonText(162, 8))
    End Sub

    <Test>
    Public Sub RemoveDeletesTheButtonsRow()
        AddRow(163, 12, "Old button")
        Dim editor As CustomScreenEdit = OpenEditor(163)
        Dim button As Melralin.Solutions.swWindowControls.swButtonCustom = Btn(editor, 12)
        Dim seen As List(Of String) = Nothing
        ' Answering Yes to the removal prompt deletes the row and blanks the button: no text and a
        ' transparent background.
        WithOptions(button, Sub(dlg) seen = Ui.Answering(DialogResult.Yes, Sub() dlg.btnRemove.PerformClick()))
        StringAssert.StartsWith("You have requested to remove", seen.Single())
        Assert.AreEqual("", button.Text)
        Assert.AreEqual(Color.Transparent, button.BackColor)
        Assert.IsNull(ButtonText(163, 12))
        editor.Close()
    End Sub

    <Test>
    Public Sub PlaceholderLinksGoInAtTheCaret()
        Dim editor As CustomScreenEdit = OpenEditor(164)
        Dim phrase As String = Nothing
        WithOptions(Btn(editor, 1), Sub(dlg)
                                        dlg.txtPhrase.Text = "Saw  today."
                                        ' The caret sits at index 4, between the two spaces. Each
                                        ' link inserts its placeholder at the caret and leaves the
                                        ' caret after it, so the second placeholder follows the
                                        ' first.
                                        dlg.txtPhrase.Select(4, 0)
                                        Raise(dlg.LnkFirstName, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(dlg.LnkFirstName.Links(0)))
                                        Raise(dlg.inkAccidentDate, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(dlg.inkAccidentDate.Links(0)))
                                        phrase = dlg.txtPhrase.Text
                                    End Sub)
        editor.Close()
        Assert.AreEqual("Saw <FirstName><AccidentDate> today.", phrase)
    End Sub

    <Test>
    Public Sub DragMovesToAnEmptyButtonAndSwapsWithACaptionedOne()
        AddRow(165, 20, "Moving")
        AddRow(165, 30, "Staying")
        Dim editor As CustomScreenEdit = OpenEditor(165)
        ' Dropping onto an empty button gives Move: the row moves from id 20 to id 21, and button
        ' 21 takes the caption.
        Assert.AreEqual(DragDropEffects.Move, Drag(editor, Btn(editor, 20), Btn(editor, 21), DialogResult.Yes))
        Assert.AreEqual("Moving", ButtonText(165, 21))
        Assert.IsNull(ButtonText(165, 20))
        Assert.AreEqual("Moving", Btn(editor, 21).Text)
        ' Dropping onto a captioned button swaps the two rows, so 21 gets Staying and 30 gets
        ' Moving.
        Drag(editor, Btn(editor, 21), Btn(editor, 30), DialogResult.Yes)
        Assert.AreEqual("Staying", ButtonText(165, 21))
        Assert.AreEqual("Moving", ButtonText(165, 30))
        Assert.AreEqual("Staying", Btn(editor, 21).Text)
        editor.Close()
    End Sub

    <Test>
    Public Sub DragAnsweredNoChangesNothing()
        AddRow(166, 2, "Fixed")
        Dim editor As CustomScreenEdit = OpenEditor(166)
        ' Answering No leaves both rows as they were.
        Drag(editor, Btn(editor, 2), Btn(editor, 3), DialogResult.No)
        Assert.AreEqual("Fixed", ButtonText(166, 2))
        Assert.IsNull(ButtonText(166, 3))
        editor.Close()
    End Sub

    <Test>
    Public Sub CopyAndPasteAddTheButtonUnderTheTargetsId()
        AddRow(167, 4, "Copied")
        Dim editor As CustomScreenEdit = OpenEditor(167)
        Pick(editor, Btn(editor, 4), editor.miCopy)
        ' Copy then paste onto an empty button writes a new row under the target's id, and the
        ' source row is kept.
        Pick(editor, Btn(editor, 45), editor.miPaste)
        Assert.AreEqual("Copied", ButtonText(167, 45))
        Assert.AreEqual("Copied", ButtonText(167, 4))
        Assert.AreEqual("Copied", Btn(editor, 45).Text)

        ' Pasted onto a captioned button, the copy takes that button's row.
        AddRow(167, 46, "Replaced")
        Pick(editor, Btn(editor, 46), editor.miPaste)
        Assert.AreEqual(1, CInt(Scalar("SELECT COUNT(*) FROM custom_screens WHERE screen_id = 167 AND button_id = 46")))
        Assert.AreEqual("Copied", ButtonText(167, 46))

        ' With the server out of reach, the paste and the reload each report their error, and nothing else escapes.
        gDBConnection1.Close()
        ' Replacing the port with 1 points the connection at an unreachable server. The Finally
        ' block restores and reopens it even if the paste throws.
        gDBConnection1.ConnectionString = TestHost.ConnectionString.Replace("," & TestHost.Port, ",1")
        Dim seen As List(Of String)
        Try
            seen = Ui.Answering(DialogResult.OK, Sub() Pick(editor, Btn(editor, 47), editor.miPaste))
        Finally
            gDBConnection1.ConnectionString = TestHost.ConnectionString
            gDBConnection1.Open()
        End Try
        ' Exactly two messages, one for the failed paste and one for the failed reload; the row
        ' for 47 must not exist.
        Assert.AreEqual(2, seen.Count)
        Assert.IsNull(ButtonText(167, 47))
        editor.Close()
    End Sub

    <Test>
    Public Sub CopyIsOfferedOnlyOnACaptionedButton()
        Dim editor As CustomScreenEdit = OpenEditor(168)
        ' On a blank button, with nothing copied yet, neither Copy nor Paste is enabled.
        Raise(Btn(editor, 6), "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Assert.IsFalse(editor.miCopy.Enabled)
        Assert.IsFalse(editor.miPaste.Enabled)
        ' The right-button press opened the context menu, so it is closed before the editor.
        editor.CustomScreenContext.Close()
        editor.Close()
    End Sub

End Class
