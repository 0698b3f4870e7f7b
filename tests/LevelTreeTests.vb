Imports System.Reflection
Imports C1.Win.C1FlexGrid

' The duress/loss and functional level trees (DuressLevels, FunctionalLevels) and their edit forms,
' opened from the main menu as users do.
Public Class LevelTreeTests

    Private Shared Sub Exec(ByVal sql As String)
        ' Runs a statement through Scalar and discards the result, for seeding and clean-up.
        Scalar(sql)
    End Sub

    Private Shared Function RowOf(ByVal grid As C1FlexGrid, ByVal text As String) As Integer
        ' Row 0 is skipped and column 0 holds the tree text. Rows under a collapsed node are still
        ' searched, because the grid keeps them as rows. The first match wins, so seeded names are
        ' kept unique, and -1 means no row shows the text.
        For i As Integer = 1 To grid.Rows.Count - 1
            If CStr(grid(i, 0)) = text Then Return i
        Next
        Return -1
    End Function

    Private Shared Function Data(ByVal grid As C1FlexGrid, ByVal row As Integer) As NodeData
        ' Each row's UserData carries the NodeData that ties the row to its table keys: LevelId,
        ' SubLevelId and ItemLevelId.
        Return CType(CType(grid.Rows(row), RowCol).UserData, NodeData)
    End Function

    ' Selects a row by its text and clicks a button of the screen.
    Private Shared Sub ClickOn(ByVal grid As C1FlexGrid, ByVal text As String, ByVal button As Button)
        ' The screen's buttons act on the grid's current row, so setting Row first picks what the
        ' button works on.
        grid.Row = RowOf(grid, text)
        button.PerformClick()
    End Sub

    ' A right mouse press on the row showing text, as the mouse gives it to the grid.
    Private Shared Sub RightClick(ByVal grid As C1FlexGrid, ByVal text As String)
        ' A row's pixel position depends on scrolling and on which nodes are collapsed. So the
        ' loop sweeps down the client area two pixels at a time at x = 40, sending mouse moves
        ' until MouseRow reports the target, then presses the right button there. A row hidden
        ' under a collapsed parent never comes under the pointer, and the test fails with "row not
        ' shown". The protected handlers are reached by reflection, and invoking them through
        ' Control still runs the grid's overrides.
        Dim target As Integer = RowOf(grid, text)
        Dim move As MethodInfo = GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim down As MethodInfo = GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        For y As Integer = 1 To grid.ClientSize.Height Step 2
            move.Invoke(grid, {New MouseEventArgs(MouseButtons.None, 0, 40, y, 0)})
            If grid.MouseRow = target Then
                down.Invoke(grid, {New MouseEventArgs(MouseButtons.Right, 1, 40, y, 0)})
                Return
            End If
        Next
        Assert.Fail("row not shown: " & text)
    End Sub

    Private Shared Function OpenDuress(ByVal type As Integer) As DuressLevels
        ' Type 1 opens Duties Under Duress; any other value opens Loss Of Enjoyment, the type 2
        ' tree.
        Return OpenFromMenu(Of DuressLevels)(If(type = 1, TestHost.Main.miDutiesUnderDuress, TestHost.Main.miLossOfEnjoyment))
    End Function

    Private Shared Function OpenFunctional() As FunctionalLevels
        Return OpenFromMenu(Of FunctionalLevels)(TestHost.Main.miFunctionalLevels)
    End Function

    ' A duress level of type 1 with two items (sequence 1, 2).
    Private Shared Sub SeedDuress(ByVal levelId As Integer, ByVal name As String)
        ' The level's id is also its sequence, so seeded levels sort by id. Its items get ids id +
        ' 1 and id + 2 with sequence 1 and 2; for example 8100 gives 8101 "Test Lifting A" and
        ' 8102 "Test Lifting B".
        Exec("insert into duress_loss_levels (duress_loss_item_id, duress_loss_type_id, description, status, sequence_no) values (" & levelId & ", 1, '" & name & "', 'Active', " & levelId & ")")
        Exec("insert into duress_loss_items (duress_loss_item_id, duress_loss_level_id, description, status, sequence_no) values (" & levelId + 1 & ", " & levelId & ", '" & name & " A', 'Active', 1)")
        Exec("insert into duress_loss_items (duress_loss_item_id, duress_loss_level_id, description, status, sequence_no) values (" & levelId + 2 & ", " & levelId & ", '" & name & " B', 'Active', 2)")
    End Sub

    ' A functional level with one sub level holding two items.
    Private Shared Sub SeedFunctional(ByVal id As Integer, ByVal name As String)
        ' Keys follow one pattern: id for the level, id + 1 for its sub level "S", and id + 2 and
        ' id + 3 for items "A" and "B". For example 9100 gives 9101, 9102 and 9103.
        Exec("insert into functional_levels (functional_level_id, description, status, sequence_no) values (" & id & ", '" & name & "', 'Active', " & id & ")")
        Exec("insert into functional_sub_levels (functional_sub_level_id, functional_level_id, description, status, sequence_no) values (" & id + 1 & ", " & id & ", '" & name & " S', 'Active', 1)")
        Exec("insert into functional_items (functional_item_id, functional_level_id, functional_sub_level_id, description, status, sequence_no) values (" & id + 2 & ", " & id & ", " & id + 1 & ", '" & name & " A', 'Active', 1)")
        Exec("insert into functional_items (functional_item_id, functional_level_id, functional_sub_level_id, description, status, sequence_no) values (" & id + 3 & ", " & id & ", " & id + 1 & ", '" & name & " B', 'Active', 2)")
    End Sub

#Region " Duress levels "

    <Test>
    Public Sub DuressTreeShowsTypeLevelsAndItems()
        SeedDuress(8100, "Test Lifting")
        ' A type 2 level, which must not appear in the type 1 tree.
        Exec("insert into duress_loss_levels (duress_loss_item_id, duress_loss_type_id, description, status, sequence_no) values (8110, 2, 'Test Hobbies', 'Active', 1)")
        Dim f As DuressLevels = OpenDuress(1)
        Dim g As C1FlexGrid = f.fgDuressLevels
        Assert.AreEqual("Duties Under Duress", f.Text)
        ' Row 1 is the root showing the type name. Levels sit at depth 1 and start collapsed, with
        ' their items at depth 2 directly below them in sequence order.
        Assert.AreEqual("Duties Under Duress", g(1, 0))
        Dim r As Integer = RowOf(g, "Test Lifting")
        Assert.AreEqual(1, g.Rows(r).Node.Level)
        Assert.IsTrue(g.Rows(r).Node.Collapsed)
        Assert.AreEqual("Test Lifting A", g(r + 1, 0))
        Assert.AreEqual("Test Lifting B", g(r + 2, 0))
        Assert.AreEqual(2, g.Rows(r + 2).Node.Level)
        Assert.AreEqual(8102, Data(g, r + 2).ItemLevelId)
        Assert.AreEqual(-1, RowOf(g, "Test Hobbies"))
        f.Close()

        ' The same screen opened for type 2 shows the other root and its level below it.
        f = OpenDuress(2)
        Assert.AreEqual("Loss Of Enjoyment", f.fgDuressLevels(1, 0))
        Assert.Greater(RowOf(f.fgDuressLevels, "Test Hobbies"), 1)
        f.Close()
    End Sub

    <Test>
    Public Sub DuressNewLevelOnRootSavesLevelOfType()
        Dim f As DuressLevels = OpenDuress(1)
        ' New on the root opens the level form, filled with the type name and defaulting to
        ' Active.
        ClickOn(f.fgDuressLevels, "Duties Under Duress", f.pbNew)
        Dim edit As DuressLevelsEdit = Newest(Of DuressLevelsEdit)()
        Assert.AreEqual("Add New Level", edit.Text)
        Assert.AreEqual("Duties Under Duress", edit.txtDuressLevelDescription.Text)
        Assert.AreEqual("Active", edit.cmbStatus.Text)
        edit.txtDescription.Text = "Test Reaching"
        edit.Save()
        ' The saved level takes type 1 and a sequence above zero. The tree is reloaded with the
        ' cursor on the new row, whose LevelId is the generated key.
        Assert.AreEqual(1L, CLng(Scalar("select count(*) from duress_loss_levels where description = 'Test Reaching' and duress_loss_type_id = 1 and status = 'Active' and sequence_no > 0")))
        Dim r As Integer = RowOf(f.fgDuressLevels, "Test Reaching")
        Assert.AreEqual(r, f.fgDuressLevels.Row)
        Assert.AreEqual(CInt(Scalar("select duress_loss_item_id from duress_loss_levels where description = 'Test Reaching'")), Data(f.fgDuressLevels, r).LevelId)
        edit.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub DuressNewItemOnLevelSavesItemAndKeepsLevelOpen()
        SeedDuress(8200, "Test Driving")
        Dim f As DuressLevels = OpenDuress(1)
        Dim g As C1FlexGrid = f.fgDuressLevels
        ' The level is expanded first, so the test can check that the reload after saving keeps it
        ' open.
        g.Rows(RowOf(g, "Test Driving")).Node.Collapsed = False
        ClickOn(g, "Test Driving", f.pbNew)
        Dim edit As DuressItemsEdit = Newest(Of DuressItemsEdit)()
        Assert.AreEqual("Add New Item", edit.Text)
        Assert.AreEqual("Duties Under Duress", edit.txtTypeDescription.Text)
        Assert.AreEqual("Test Driving", edit.txtLevelDescription.Text)
        Assert.AreEqual("Active", edit.cmbStatus.Text)
        edit.txtDescription.Text = "Test Driving C"
        edit.Save()
        ' The new item belongs to level 8200, gets a sequence above zero and becomes the current
        ' row.
        Dim id As Integer = CInt(Scalar("select duress_loss_item_id from duress_loss_items where duress_loss_level_id = 8200 and description = 'Test Driving C' and status = 'Active'"))
        Assert.Greater(CInt(Scalar("select sequence_no from duress_loss_items where duress_loss_item_id = " & id)), 0)
        Dim r As Integer = RowOf(g, "Test Driving C")
        Assert.AreEqual(r, g.Row)
        Assert.AreEqual(id, Data(g, r).ItemLevelId)
        Assert.IsFalse(g.Rows(RowOf(g, "Test Driving")).Node.Collapsed)
        edit.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub DuressItemWithoutDescriptionIsNotSaved()
        SeedDuress(8300, "Test Sitting")
        Dim f As DuressLevels = OpenDuress(1)
        ' New on an item row opens an item form for that item's level, 8300, rather than a child
        ' of the item.
        ClickOn(f.fgDuressLevels, "Test Sitting A", f.pbNew)
        Dim edit As DuressItemsEdit = Newest(Of DuressItemsEdit)()
        Assert.AreEqual("8300", edit.txtLevelId.Text)
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() edit.Save())
        Assert.AreEqual("Please enter a value for the Description field.", shown.Single())
        ' The refused save leaves the two seeded items.
        Assert.AreEqual(2L, CLng(Scalar("select count(*) from duress_loss_items where duress_loss_level_id = 8300")))
        edit.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub DuressEditOpensLevelOrItemAndSavesChange()
        SeedDuress(8400, "Test Walking")
        Dim f As DuressLevels = OpenDuress(1)
        ' Edit opens the form that matches the row's depth: a level row opens the level form and
        ' an item row opens the item form. The level form's title ends with a space.
        ClickOn(f.fgDuressLevels, "Test Walking", f.pbEdit)
        Dim level As DuressLevelsEdit = Newest(Of DuressLevelsEdit)()
        Assert.AreEqual("Test Walking", level.txtDescription.Text)
        Assert.AreEqual("Edit Existing Level ", level.Text)
        level.Close()

        ClickOn(f.fgDuressLevels, "Test Walking B", f.pbEdit)
        Dim edit As DuressItemsEdit = Newest(Of DuressItemsEdit)()
        Assert.AreEqual("Edit Existing Item", edit.Text)
        Assert.AreEqual("Test Walking B", edit.txtDescription.Text)
        edit.txtDescription.Text = "Test Walking uphill"
        edit.Save()
        ' Item B is 8402; after the save the cursor follows the renamed row.
        Assert.AreEqual("Test Walking uphill", Scalar("select description from duress_loss_items where duress_loss_item_id = 8402"))
        Assert.AreEqual(RowOf(f.fgDuressLevels, "Test Walking uphill"), f.fgDuressLevels.Row)
        edit.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub DuressUpAndDownSwapSiblingSequence()
        SeedDuress(8500, "Test Bending")
        Dim f As DuressLevels = OpenDuress(1)
        Dim g As C1FlexGrid = f.fgDuressLevels
        ' Up on B (sequence 2) swaps sequence numbers with A, so B becomes 1 and A becomes 2. The
        ' rows reorder and the cursor stays on B.
        ClickOn(g, "Test Bending B", f.btnUp)
        Assert.AreEqual(1, CInt(Scalar("select sequence_no from duress_loss_items where duress_loss_item_id = 8502")))
        Assert.AreEqual(2, CInt(Scalar("select sequence_no from duress_loss_items where duress_loss_item_id = 8501")))
        Assert.AreEqual(RowOf(g, "Test Bending B") + 1, RowOf(g, "Test Bending A"))
        Assert.AreEqual(RowOf(g, "Test Bending B"), g.Row)
        ' The first child has no sibling above: nothing changes.
        f.btnUp.PerformClick()
        Assert.AreEqual(1, CInt(Scalar("select sequence_no from duress_loss_items where duress_loss_item_id = 8502")))
        ' Down moves B back to sequence 2, below A.
        f.btnDown.PerformClick()
        Assert.AreEqual(2, CInt(Scalar("select sequence_no from duress_loss_items where duress_loss_item_id = 8502")))
        Assert.AreEqual(RowOf(g, "Test Bending A") + 1, RowOf(g, "Test Bending B"))
        f.Close()
    End Sub

    <Test>
    Public Sub DuressRemoveLevelDeletesItsItems()
        SeedDuress(8600, "Test Kneeling")
        Dim f As DuressLevels = OpenDuress(1)
        ' Removing a level also deletes its items, and their rows leave the grid.
        ClickOn(f.fgDuressLevels, "Test Kneeling", f.pbRemove)
        Assert.AreEqual(0L, CLng(Scalar("select count(*) from duress_loss_levels where duress_loss_item_id = 8600")))
        Assert.AreEqual(0L, CLng(Scalar("select count(*) from duress_loss_items where duress_loss_level_id = 8600")))
        Assert.AreEqual(-1, RowOf(f.fgDuressLevels, "Test Kneeling A"))
        f.Close()
    End Sub

    <Test>
    Public Sub DuressRemoveRefusedWhenItemInUse()
        SeedDuress(8700, "Test Typing")
        ' Item B (8702) is referenced, so removing its level or B itself is refused with a message
        ' and nothing is deleted.
        Exec("insert into phys_exam_loss_enjoyment (duress_loss_item_id) values (8702)")
        Dim f As DuressLevels = OpenDuress(1)
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() ClickOn(f.fgDuressLevels, "Test Typing", f.pbRemove))
        StringAssert.Contains("already in use", shown.Single())
        CollectionAssert.AreEqual({"You can not remove an item that is already in use."}, Answering(DialogResult.OK, Sub() ClickOn(f.fgDuressLevels, "Test Typing B", f.pbRemove)))
        Assert.AreEqual(1L, CLng(Scalar("select count(*) from duress_loss_levels where duress_loss_item_id = 8700")))
        Assert.AreEqual(2L, CLng(Scalar("select count(*) from duress_loss_items where duress_loss_level_id = 8700")))
        ' The item that is not used goes.
        ClickOn(f.fgDuressLevels, "Test Typing A", f.pbRemove)
        ' Item A (8701) is not referenced, so it is deleted and B is left.
        Assert.AreEqual(1L, CLng(Scalar("select count(*) from duress_loss_items where duress_loss_level_id = 8700")))
        f.Close()
    End Sub

    <Test>
    Public Sub DuressRightClickTargetsRowForMenu()
        SeedDuress(8800, "Test Pushing")
        Dim f As DuressLevels = OpenDuress(1)
        Dim g As C1FlexGrid = f.fgDuressLevels
        ' The level is expanded so item A is on screen for the right-click sweep. Row is set to 1
        ' so the move to A shows that the click chose it.
        g.Rows(RowOf(g, "Test Pushing")).Node.Collapsed = False
        g.Row = 1
        RightClick(g, "Test Pushing A")
        Assert.AreEqual(RowOf(g, "Test Pushing A"), g.Row)
        ' The grid carries the screen's context menu, and Edit from it on an item row opens the
        ' item form.
        Assert.AreSame(f.ContextMenu1, g.ContextMenu)
        f.miEdit.PerformClick()
        Assert.AreEqual("Test Pushing A", Newest(Of DuressItemsEdit)().txtDescription.Text)
        Newest(Of DuressItemsEdit)().Close()
        RightClick(g, "Test Pushing")
        ' Add Item from the menu on a level row opens a new item for level 8800.
        f.miAddItem.PerformClick()
        Assert.AreEqual("8800", Newest(Of DuressItemsEdit)().txtLevelId.Text)
        Newest(Of DuressItemsEdit)().Close()
        f.Close()
    End Sub

#End Region

#Region " Functional levels "

    <Test>
    Public Sub FunctionalTreeShowsLevelsSubLevelsAndItems()
        SeedFunctional(9100, "Test Mobility")
        Dim f As FunctionalLevels = OpenFunctional()
        Dim g As C1FlexGrid = f.fgFunctionalLevels
        Assert.AreEqual("Functional Levels", g(1, 0))
        Dim r As Integer = RowOf(g, "Test Mobility")
        ' Depths run level 1, sub level 2, items 3, in consecutive rows. Item B's NodeData holds
        ' all three keys: 9100, 9101 and 9103.
        Assert.AreEqual({1, 2, 3, 3}, Enumerable.Range(r, 4).Select(Function(i) g.Rows(i).Node.Level).ToArray())
        Assert.AreEqual({"Test Mobility S", "Test Mobility A", "Test Mobility B"}, Enumerable.Range(r + 1, 3).Select(Function(i) CStr(g(i, 0))).ToArray())
        Dim d As NodeData = Data(g, r + 3)
        Assert.AreEqual({9100, 9101, 9103}, {d.LevelId, d.SubLevelId, d.ItemLevelId})
        Assert.IsTrue(g.Rows(r).Node.Collapsed)
        f.Close()
    End Sub

    <Test>
    Public Sub FunctionalNewOpensTheFormOfEachDepth()
        Dim f As FunctionalLevels = OpenFunctional()
        Dim g As C1FlexGrid = f.fgFunctionalLevels
        ' New creates a child one depth below the current row: the root gives a level form, a
        ' level gives a sub level form and a sub level gives an item form. After each save the new
        ' row becomes current, and its NodeData holds the keys of every depth above it.
        ClickOn(g, "Functional Levels", f.pbNew)
        Dim level As FunctionalLevelsEdit = Newest(Of FunctionalLevelsEdit)()
        Assert.AreEqual("Add New Functional Level", level.Text)
        Assert.AreEqual("Active", level.cmbStatus.Text)
        level.txtDescription.Text = "Test Self care"
        level.Save()
        level.Close()
        Dim levelId As Integer = CInt(Scalar("select functional_level_id from functional_levels where description = 'Test Self care' and status = 'Active' and sequence_no > 0"))
        Assert.AreEqual(RowOf(g, "Test Self care"), g.Row)

        ClickOn(g, "Test Self care", f.pbNew)
        Dim subLevel As FunctionalSubLevelsEdit = Newest(Of FunctionalSubLevelsEdit)()
        Assert.AreEqual("Add New Functional Sub Level", subLevel.Text)
        Assert.AreEqual("Test Self care", subLevel.txtFunctionalLevelDescription.Text)
        subLevel.txtDescription.Text = "Test Dressing"
        subLevel.Save()
        subLevel.Close()
        Dim subId As Integer = CInt(Scalar("select functional_sub_level_id from functional_sub_levels where functional_level_id = " & levelId & " and description = 'Test Dressing'"))
        Assert.AreEqual(subId, Data(g, g.Row).SubLevelId)

        ClickOn(g, "Test Dressing", f.pbNew)
        Dim item As FunctionalItemsEdit = Newest(Of FunctionalItemsEdit)()
        Assert.AreEqual("Add New Functional Item", item.Text)
        Assert.AreEqual("Test Self care", item.txtFunctionalLevelDescription.Text)
        Assert.AreEqual("Test Dressing", item.txtFunctionSubLevelDescription.Text)
        Assert.AreEqual("Active", item.cmbStatus.Text)
        item.txtDescription.Text = "Test Buttons"
        item.Save()
        item.Close()
        Dim itemId As Integer = CInt(Scalar("select functional_item_id from functional_items where functional_level_id = " & levelId & " and functional_sub_level_id = " & subId & " and description = 'Test Buttons' and status = 'Active'"))
        Dim d As NodeData = Data(g, g.Row)
        Assert.AreEqual({levelId, subId, itemId}, {d.LevelId, d.SubLevelId, d.ItemLevelId})
        Assert.AreEqual("Test Buttons", g(g.Row, 0))
        f.Close()
    End Sub

    <Test>
    Public Sub FunctionalItemWithoutDescriptionIsNotSaved()
        SeedFunctional(9200, "Test Lifting")
        Dim f As FunctionalLevels = OpenFunctional()
        ' New on an item opens an item form for that item's sub level, 9201.
        ClickOn(f.fgFunctionalLevels, "Test Lifting A", f.pbNew)
        Dim item As FunctionalItemsEdit = Newest(Of FunctionalItemsEdit)()
        Assert.AreEqual("9201", item.txtFunctionalSubLevelId.Text)
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() item.Save())
        Assert.AreEqual("Please enter a value for the Description field.", shown.Single())
        Assert.AreEqual(2L, CLng(Scalar("select count(*) from functional_items where functional_sub_level_id = 9201")))
        item.Close()
        f.Close()
    End Sub

    <Test>
    Public Sub FunctionalEditOpensTheFormOfEachDepth()
        SeedFunctional(9300, "Test Household")
        Dim f As FunctionalLevels = OpenFunctional()
        Dim g As C1FlexGrid = f.fgFunctionalLevels
        ' Edit opens the form of the row's depth, and the level rename is saved to 9300.
        ClickOn(g, "Test Household", f.pbEdit)
        Dim level As FunctionalLevelsEdit = Newest(Of FunctionalLevelsEdit)()
        Assert.AreEqual("Test Household", level.txtDescription.Text)
        level.txtDescription.Text = "Test Housework"
        level.Save()
        level.Close()
        Assert.AreEqual("Test Housework", Scalar("select description from functional_levels where functional_level_id = 9300"))

        ClickOn(g, "Test Household S", f.pbEdit)
        Dim subLevel As FunctionalSubLevelsEdit = Newest(Of FunctionalSubLevelsEdit)()
        ' The sub level form's title ends with a space.
        Assert.AreEqual("Edit Existing Functional Sub Level ", subLevel.Text)
        Assert.AreEqual("Test Household S", subLevel.txtDescription.Text)
        subLevel.Close()

        ClickOn(g, "Test Household B", f.pbEdit)
        Dim item As FunctionalItemsEdit = Newest(Of FunctionalItemsEdit)()
        Assert.AreEqual("Edit Existing Functional Item", item.Text)
        item.txtDescription.Text = "Test Vacuuming"
        item.Save()
        item.Close()
        ' Item B is 9303; the cursor follows the renamed row.
        Assert.AreEqual("Test Vacuuming", Scalar("select description from functional_items where functional_item_id = 9303"))
        Assert.AreEqual(RowOf(g, "Test Vacuuming"), g.Row)
        f.Close()
    End Sub

    <Test>
    Public Sub FunctionalUpSwapsSiblingSequenceAndKeepsOpenRows()
        SeedFunctional(9400, "Test Sleep")
        ' Adds a second sub level T (9409, sequence 2) under level 9400. The level and sub level S
        ' are both expanded, so the check after reordering can see that S stays open.
        Exec("insert into functional_sub_levels (functional_sub_level_id, functional_level_id, description, status, sequence_no) values (9409, 9400, 'Test Sleep T', 'Active', 2)")
        Dim f As FunctionalLevels = OpenFunctional()
        Dim g As C1FlexGrid = f.fgFunctionalLevels
        g.Rows(RowOf(g, "Test Sleep")).Node.Collapsed = False
        g.Rows(RowOf(g, "Test Sleep S")).Node.Collapsed = False
        ' Up on T swaps it with S, giving T 1 and S (9401) 2, and T moves to just under its level.
        ClickOn(g, "Test Sleep T", f.btnUp)
        Assert.AreEqual(1, CInt(Scalar("select sequence_no from functional_sub_levels where functional_sub_level_id = 9409")))
        Assert.AreEqual(2, CInt(Scalar("select sequence_no from functional_sub_levels where functional_sub_level_id = 9401")))
        Assert.AreEqual(RowOf(g, "Test Sleep") + 1, RowOf(g, "Test Sleep T"))
        Assert.AreEqual(RowOf(g, "Test Sleep T"), g.Row)
        Assert.IsFalse(g.Rows(RowOf(g, "Test Sleep S")).Node.Collapsed)
        ' Down on item A (9402) swaps it with B, so A gets sequence 2 and its row moves below B.
        ClickOn(g, "Test Sleep A", f.btnDown)
        Assert.AreEqual(2, CInt(Scalar("select sequence_no from functional_items where functional_item_id = 9402")))
        Assert.AreEqual(RowOf(g, "Test Sleep B") + 1, RowOf(g, "Test Sleep A"))
        f.Close()
    End Sub

    <Test>
    Public Sub FunctionalRemoveDeletesSubtreeUnlessInUse()
        SeedFunctional(9500, "Test Stairs")
        SeedFunctional(9510, "Test Ladders")
        ' Item B of Ladders (9513) is referenced.
        Exec("insert into phys_exam_function_prior (functional_item_id) values (9513)")
        Dim f As FunctionalLevels = OpenFunctional()
        Dim g As C1FlexGrid = f.fgFunctionalLevels
        ' Removing the sub level that holds the referenced item is refused, and both its items
        ' stay.
        Dim shown As List(Of String) = Answering(DialogResult.OK, Sub() ClickOn(g, "Test Ladders S", f.pbRemove))
        StringAssert.Contains("already in use", shown.Single())
        Assert.AreEqual(2L, CLng(Scalar("select count(*) from functional_items where functional_sub_level_id = 9511")))

        ' Removing an unused level deletes its sub levels and items too; the other level remains.
        ClickOn(g, "Test Stairs", f.pbRemove)
        Assert.AreEqual(0L, CLng(Scalar("select count(*) from functional_levels where functional_level_id = 9500")))
        Assert.AreEqual(0L, CLng(Scalar("select count(*) from functional_sub_levels where functional_level_id = 9500")))
        Assert.AreEqual(0L, CLng(Scalar("select count(*) from functional_items where functional_level_id = 9500")))
        Assert.AreEqual(-1, RowOf(g, "Test Stairs S"))
        Assert.Greater(RowOf(g, "Test Ladders"), 1)

        ' The root row holds every level: Remove asks, and No keeps them all.
        Exec("delete from phys_exam_function_prior where functional_item_id = 9513")
        g.Row = 1
        ' The reference is gone, but removing from the root row asks first, and answering No
        ' deletes nothing.
        StringAssert.Contains("Continue?", Answering(DialogResult.No, Sub() f.pbRemove.PerformClick()).Single())
        Assert.AreEqual(1L, CLng(Scalar("select count(*) from functional_levels where functional_level_id = 9510")))
        f.Close()
    End Sub

    <Test>
    Public Sub FunctionalRightClickTargetsRowForMenu()
        SeedFunctional(9600, "Test Grip")
        Dim f As FunctionalLevels = OpenFunctional()
        Dim g As C1FlexGrid = f.fgFunctionalLevels
        g.Row = 1
        ' Level rows stay visible while the level is collapsed, so no expansion is needed. Row
        ' starts at 1 to show that the click moved it.
        RightClick(g, "Test Grip")
        Assert.AreEqual(RowOf(g, "Test Grip"), g.Row)
        ' Add Item on a level row opens the sub level form for level 9600, and Edit opens the
        ' level form.
        f.miAddItem.PerformClick()
        Dim subLevel As FunctionalSubLevelsEdit = Newest(Of FunctionalSubLevelsEdit)()
        Assert.AreEqual("9600", subLevel.txtFunctionalLevelId.Text)
        subLevel.Close()
        f.miEdit.PerformClick()
        Assert.AreEqual("Test Grip", Newest(Of FunctionalLevelsEdit)().txtDescription.Text)
        Newest(Of FunctionalLevelsEdit)().Close()
        f.Close()
    End Sub

#End Region

End Class
