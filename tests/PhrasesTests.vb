Imports System.Reflection
Imports melralin.solutions.swWindowControls

' Jobs of the narrative phrase screens. Each test runs once per family: the introduction, ending and prognosis
' phrase lists (main menu), their edit screens, and their type lists and type edit screens.
<TestFixture("Introduction"), TestFixture("Ending"), TestFixture("Prognosis")>
Public Class PhrasesTests

    ''' <summary>
    ''' The family name, "Introduction", "Ending" or "Prognosis". Every table, column, form and
    ''' control name in these tests is built from it. For example, "Ending" gives the table
    ''' Ending_types, the key column Ending_type_id and the list lvEndingPhrases.
    ''' </summary>
    Private ReadOnly P As String

    ''' <summary>
    ''' NUnit passes each TestFixture argument to this constructor, so every test below runs three
    ''' times, once with each family name.
    ''' </summary>
    Public Sub New(ByVal family As String)
        P = family
    End Sub

    ' Runs SQL with its values as @p0, @p1, ...
    Private Shared Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        ' Each value becomes a parameter named by its position. Sql("... where a = @p0 and b =
        ' @p1", x, y) binds x to @p0 and y to @p1. Table and column names cannot be parameters, so
        ' callers join them into the text instead.
        Return Scalar(text, values.Select(Function(v, i) New SqlParameter("@p" & i, v)).ToArray())
    End Function

    ' A new type of this family with a description of its own, and a phrase of it when one is given.
    Private Function NewType(Optional ByVal phrase As String = Nothing) As Integer
        Dim id As Integer = GetKey(P & "_types", P & "_type_id")
        ' The description is built from the new id, so each type gets its own text. The tests use
        ' that text to find the type's row in the lists.
        Sql("insert into " & P & "_types (" & P & "_type_id, description) values (@p0, @p1)", id, TypeName(id))
        If phrase IsNot Nothing Then
            ' @p0 fills both the phrase key and the type key, so the phrase row and its type share
            ' one number. The list test relies on this when it expects both key columns to show
            ' the same id.
            Sql("insert into " & P & "_phrases (" & P & "_id, " & P & "_type_id, " & P & "_1) values (@p0, @p0, @p1)", id, phrase)
        End If
        Return id
    End Function

    Private Function TypeName(ByVal id As Integer) As String
        ' Distinct for each id. For example, id 7 in the Ending family gives "zz Ending 7".
        Return "zz " & P & " " & id
    End Function

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Searches the whole control tree by name and takes the first match. A name that is not
        ' found fails with an index error rather than returning Nothing.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ' The text box bound to a column.
    Private Shared Function Box(ByVal parent As Control, ByVal column As String) As swTextBox
        ' Depth first: a control is checked before its own children, and the first match in that
        ' order wins. The column name is compared without case, and the result is Nothing when no
        ' text box under parent matches.
        For Each c As Control In parent.Controls
            If TypeOf c Is swTextBox AndAlso String.Equals(CType(c, swTextBox).ZColumnName, column, StringComparison.OrdinalIgnoreCase) Then Return c
            Dim inner As swTextBox = Box(c, column)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Function Newest(ByVal typeName As String) As Form
        ' Matches on the runtime class name. Last takes the latest such form in OpenForms, so a
        ' screen just opened by a click is returned even while an older one of the same class is
        ' open. Throws when none is open.
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Name = typeName)
    End Function

    Private Function OpenList() As Form
        Dim menu As MainWindow = TestHost.Main
        ' Each family has its own menu item. The list form's class name is the family name
        ' followed by "Phrases".
        Select Case P
            Case "Ending" : menu.miEndingPhrases.PerformClick()
            Case "Introduction" : menu.miIntroductionPhrases.PerformClick()
            Case Else : menu.miPrognosisPhrases.PerformClick()
        End Select
        Return Newest(P & "Phrases")
    End Function

    ' The list row whose column holds the text; it is made the only selected row.
    Private Shared Function SelectRow(ByVal lv As ListView, ByVal column As Integer, ByVal text As String) As ListViewItem
        ' The selection is copied to a list first, because clearing Selected changes SelectedItems
        ' while it is being walked.
        For Each i As ListViewItem In lv.SelectedItems.Cast(Of ListViewItem)().ToList()
            i.Selected = False
        Next
        ' First throws when no row holds the text, so the tests also call SelectRow just to check
        ' that a row is listed.
        Dim item As ListViewItem = lv.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(column).Text = text)
        item.Selected = True
        Return item
    End Function

    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        ' Invokes a non-public instance On... method through reflection to raise the control's
        ' event, such as a double click or a link click. Throws when no method of that name
        ' exists.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private Shared Sub Click(ByVal f As Form, ByVal button As String)
        Find(Of Button)(f, button).PerformClick()
    End Sub

    Private Shared Sub Save(ByVal f As Form)
        ' Calls Save of the standard save form directly. A form of any other type fails on the
        ' cast.
        CType(f, melralin.solutions.swfrmStandardSave.swfrmStandardSave).Save()
    End Sub

    ' The phrase list and its type list, opened from it.
    Private Function OpenTypes(ByRef list As Form) As Form
        ' list is ByRef so the caller gets both forms and can close both. The types screen is
        ' opened from the list's pbTypes button.
        list = OpenList()
        Click(list, "pbTypes")
        Return Newest(P & "Types")
    End Function

    Private Shared Sub CloseAll(ByVal ParamArray forms() As Form)
        For Each f As Form In forms
            f.Close()
        Next
    End Sub

    <Test>
    Public Sub ListShowsEachPhraseAndEachTypeWithoutPhrase()
        Dim withPhrase As Integer = NewType("text"), without As Integer = NewType()
        Dim list As Form = OpenList()
        Dim lv As ListView = Find(Of ListView)(list, "lv" & P & "Phrases")
        Dim row As ListViewItem = SelectRow(lv, 2, TypeName(withPhrase))
        ' A type with a phrase shows the phrase key in column 0 and the type key in column 1. Both
        ' equal the id, because NewType gives them the same number.
        Assert.AreEqual({CStr(withPhrase), CStr(withPhrase)}, {row.SubItems(0).Text, row.SubItems(1).Text})
        row = SelectRow(lv, 2, TypeName(without))
        ' A type with no phrase is still listed, with "0" as its phrase key.
        Assert.AreEqual({"0", CStr(without)}, {row.SubItems(0).Text, row.SubItems(1).Text})
        list.Close()
    End Sub

    <Test>
    Public Sub EditOpensTheSelectedPhraseOnItsFirstLabelAndSavesChanges()
        Dim id As Integer = NewType("old text")
        Dim list As Form = OpenList()
        Dim lv As ListView = Find(Of ListView)(list, "lv" & P & "Phrases")
        SelectRow(lv, 2, TypeName(id))
        ' A double click on the selected row opens the edit screen, as the Edit button would.
        Raise(lv, "OnDoubleClick", EventArgs.Empty)
        Dim edit As Form = Newest(P & "PhrasesEdit")
        Assert.AreEqual(TypeName(id), Find(Of TextBox)(edit, "txt" & P & "Type").Text)
        Assert.AreEqual("old text", Box(edit, P & "_1").Text)
        ' Focus starts on the first label box, not on the phrase box that holds the text.
        Assert.AreSame(Box(edit, "label_1"), edit.ActiveControl)
        Box(edit, P & "_1").Text = "new text"
        Box(edit, "label_2").Text = "Two"
        Save(edit)
        ' Shared tail of the two queries below, both keyed on the phrase id.
        Dim where As String = " from " & P & "_phrases where " & P & "_id = @p0"
        Assert.AreEqual("new text", Sql("select " & P & "_1" & where, id))
        Assert.AreEqual("Two", Sql("select label_2" & where, id))
        CloseAll(edit, list)
    End Sub

    <Test>
    Public Sub PlaceholderLinkInsertsIntoTheLastFocusedBox()
        Dim id As Integer = NewType("x")
        Dim list As Form = OpenList()
        SelectRow(Find(Of ListView)(list, "lv" & P & "Phrases"), 2, TypeName(id))
        Click(list, "pbEdit")
        Dim edit As Form = Newest(P & "PhrasesEdit")
        Dim phrase As TextBox = Box(edit, P & "_2")
        phrase.Text = "Dear "
        phrase.Focus()
        ' Puts the caret after the 5 characters of "Dear ", so the inserted text lands at the end.
        phrase.SelectionStart = 5
        Dim link As LinkLabel = Find(Of LinkLabel)(edit, "LnkFirstName")
        ' Focus moves to the link before the click, as with a mouse. The screen must still insert
        ' into the last focused text box and give focus back to it.
        link.Focus()
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
        Assert.AreEqual("Dear " & link.Text, phrase.Text)
        Assert.AreSame(phrase, edit.ActiveControl)
        CloseAll(edit, list)
    End Sub

    <Test>
    Public Sub SavingTheFirstPhraseOfATypeGivesItAKeyAndReloadsTheList()
        Dim id As Integer = NewType()
        Dim list As Form = OpenList()
        Dim lv As ListView = Find(Of ListView)(list, "lv" & P & "Phrases")
        SelectRow(lv, 2, TypeName(id))
        Click(list, "pbEdit")
        Dim edit As Form = Newest(P & "PhrasesEdit")
        Box(edit, P & "_1").Text = "first"
        Save(edit)
        ' The type had no phrase until now, so this row was created by the save and was given a
        ' key of its own.
        Dim key As Object = Sql("select " & P & "_id from " & P & "_phrases where " & P & "_type_id = @p0 and " & P & "_1 = 'first'", id)
        Assert.Greater(CInt(key), 0)
        ' The same ListView object now shows the new key where it showed "0", which proves the
        ' list was reloaded.
        Assert.AreEqual(CStr(key), SelectRow(lv, 2, TypeName(id)).SubItems(0).Text)
        CloseAll(edit, list)
    End Sub

    <Test>
    Public Sub NewTypeFromTheTypesListIsSavedAndBothListsReload()
        Dim list As Form = Nothing, types As Form = OpenTypes(list)
        Click(types, "pbNew")
        Dim edit As Form = Newest(P & "TypesEdit")
        ' The caption tells adding apart from editing.
        Assert.AreEqual("Add New " & P & " Type", edit.Text)
        Dim name As String = "zz new " & P
        Box(edit, "description").Text = name
        Save(edit)
        Assert.Greater(CInt(Sql("select " & P & "_type_id from " & P & "_types where description = @p0", name)), 0)
        ' In the types list the description is in column 1. SelectRow throws if the new type is
        ' missing there.
        SelectRow(Find(Of ListView)(types, "lv" & P & "Types"), 1, name)
        ' The phrase list reloads too, and shows the new type with phrase key "0".
        Assert.AreEqual("0", SelectRow(Find(Of ListView)(list, "lv" & P & "Phrases"), 2, name).SubItems(0).Text)
        CloseAll(edit, types, list)
    End Sub

    <Test>
    Public Sub EditTypeLoadsItAndItsNewDescriptionShowsInBothLists()
        Dim id As Integer = NewType("x")
        Dim list As Form = Nothing, types As Form = OpenTypes(list)
        Dim lv As ListView = Find(Of ListView)(types, "lv" & P & "Types")
        SelectRow(lv, 1, TypeName(id))
        Raise(lv, "OnDoubleClick", EventArgs.Empty)
        Dim edit As Form = Newest(P & "TypesEdit")
        Assert.AreEqual("Edit Existing " & P & " Type", edit.Text)
        ' The edit screen loads the stored description of the chosen type.
        Assert.AreEqual(TypeName(id), Box(edit, "description").Text)
        Box(edit, "description").Text = "zz renamed " & id
        Save(edit)
        Assert.AreEqual("zz renamed " & id, Sql("select description from " & P & "_types where " & P & "_type_id = @p0", id))
        ' Both lists reload and show the new description.
        SelectRow(lv, 1, "zz renamed " & id)
        SelectRow(Find(Of ListView)(list, "lv" & P & "Phrases"), 2, "zz renamed " & id)
        CloseAll(edit, types, list)
    End Sub

    <Test>
    Public Sub TypeWithoutDescriptionIsNotSaved()
        Dim list As Form = Nothing, types As Form = OpenTypes(list)
        Click(types, "pbNew")
        Dim edit As Form = Newest(P & "TypesEdit")
        ' Row count before the failed save, compared after it to show that nothing was inserted.
        Dim count As Object = Sql("select count(*) from " & P & "_types")
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() Save(edit))
        Assert.AreEqual({"Please enter a value for the Description field."}, shown.ToArray())
        Assert.AreEqual(count, Sql("select count(*) from " & P & "_types"))
        CloseAll(edit, types, list)
    End Sub

    <Test>
    Public Sub EditWithNoRowSelectedAsksForOne()
        NewType()
        Dim list As Form = Nothing, types As Form = OpenTypes(list)
        ' Open forms before the clicks. The count is checked again after them to show that no edit
        ' screen opened.
        Dim forms As Integer = Application.OpenForms.Count
        For Each f As Form In {list, types}
            ' Each list view is named "lv" plus its form's class name, such as lvEndingPhrases and
            ' lvEndingTypes.
            Find(Of ListView)(f, "lv" & f.GetType().Name).SelectedItems.Clear()
            Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() Click(f, "pbEdit"))
            Assert.AreEqual({"Please select a row before pressing Edit"}, shown.ToArray())
        Next
        Assert.AreEqual(forms, Application.OpenForms.Count)
        CloseAll(types, list)
    End Sub
End Class
