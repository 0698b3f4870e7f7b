' Shows functional levels, their sub levels and their items as a four-level tree in a FlexGrid,
' and lets the user add, edit, reorder and remove entries. PopulateTree rebuilds the whole grid
' from three nested queries. It tags each row with a NodeData holding the row's own ids and those
' of its ancestors, and every later action reads those ids back from the selected row. Reordering
' swaps sequence_no between two sibling rows, and removal deletes a subtree after checking the
' phys_exam_function_limits and phys_exam_function_prior tables. Add and edit open separate forms
' whose Populate event calls PopulateTree again, and the fields below carry expansion state across
' these rebuilds.
Imports Melralin.Solutions.swdbhelper
Imports System.Data.SqlClient
Imports melralin.solutions.globals.swglobals
Public Class FunctionalLevels
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    ''' <summary>
    ''' Holds the NodeData of rows whose Collapsed was False just before a rebuild. PopulateTree
    ''' re-expands rows whose ids match these entries, then empties the list.
    ''' </summary>
    Private aCollapsedRows As New ArrayList
    ''' <summary>
    ''' Stays False during the first PopulateTree call, so nothing is captured from the still-empty
    ''' grid. Later rebuilds capture expansion state.
    ''' </summary>
    Private bLoadComplete As Boolean
    ''' <summary>
    ''' True while PopulateTree runs, so the AfterCollapse handler can tell collapses done by the
    ''' rebuild from collapses done by the user.
    ''' </summary>
    Private bIsPopulating As Boolean
    ''' <summary>
    ''' Fills the tree for the first time with no row to reselect, then enables expansion capture
    ''' for every later rebuild.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        PopulateTree(Nothing)
        bLoadComplete = True
    End Function
    ''' <summary>
    ''' Throws away and rebuilds every grid row from the database. It restores which nodes were
    ''' expanded, then moves the cursor to the row whose three ids equal SelectedNodeData's. Callers
    ''' pass the NodeData of the row they want selected afterwards.
    ''' </summary>
    Private Sub PopulateTree(ByVal SelectedNodeData As NodeData)
        bIsPopulating = True
        ' Capture runs only after the first load; on the first call the grid holds no data rows to
        ' read.
        If bLoadComplete = True Then

            Dim r As C1.Win.C1FlexGrid.Row
            For Each r In fgFunctionalLevels.Rows
                If r.Index <= 0 Then Continue For

                ' An expanded row's UserData is remembered, so the same row can be expanded again
                ' once it has been recreated below.
                If r.Node.Collapsed = False Then
                    aCollapsedRows.Add(CType(r, C1.Win.C1FlexGrid.RowCol).UserData)
                End If
            Next

        End If

        ' One unfixed column and one row remain, which discards every previous data row before
        ' re-adding them.
        fgFunctionalLevels.Cols.Fixed = 0
        fgFunctionalLevels.Cols.Count = 1

        fgFunctionalLevels.Rows.Count = 1
        fgFunctionalLevels.ExtendLastCol = True
        fgFunctionalLevels.Styles.Normal.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        fgFunctionalLevels.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
        fgFunctionalLevels.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw

        Dim css1 As C1.Win.C1FlexGrid.CellStyle = fgFunctionalLevels.Styles.Add("Node")
        css1.Font = New Font(Me.Font, FontStyle.Bold Or FontStyle.Italic)
        css1.ForeColor = Color.Black


        Dim css2 As C1.Win.C1FlexGrid.CellStyle = fgFunctionalLevels.Styles.Add("DetailNode")
        css2.Font = New Font(Me.Font, FontStyle.Bold)
        css2.ForeColor = Color.DarkGreen

        Dim css3 As C1.Win.C1FlexGrid.CellStyle = fgFunctionalLevels.Styles.Add("HeaderNode")
        css3.Font = New Font(Me.Font, FontStyle.Bold)
        css3.ForeColor = Color.Black

        ' The tree lines and expand buttons draw in column 0, the only column.
        fgFunctionalLevels.Tree.Column = 0
        fgFunctionalLevels.Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.LeafLines Or C1.Win.C1FlexGrid.TreeStyleFlags.Simple
        fgFunctionalLevels.Tree.LineColor = Color.DarkBlue

        ' The root row sits at level 0 and gets no UserData. pbNew treats a row whose ids are all
        ' zero as this root.
        fgFunctionalLevels.AddItem("Functional Levels")
        Dim r0 As C1.Win.C1FlexGrid.Row = fgFunctionalLevels.Rows(fgFunctionalLevels.Rows.Count - 1)
        r0.IsNode = True
        r0.Style = fgFunctionalLevels.Styles("Node")

        Dim nNodeLevel0 As C1.Win.C1FlexGrid.Node = r0.Node
        nNodeLevel0.Level = 0
        Dim sqlString As String
        sqlString = "select description, functional_level_id, sequence_no "
        sqlString += " from functional_levels "
        sqlString += " order by sequence_no "

        ' reader1 stays open while the inner queries run, so each nesting depth uses its own
        ' connection (1, 2, 3). A SqlConnection cannot serve a second open reader at the same
        ' time.
        Dim reader1 As SqlDataReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sqlString)
        Dim iLevelId As Integer
        Dim sLevelDesc As String
        Dim nodedata0 As NodeData
        While reader1.Read
            nodedata0 = New NodeData
            iLevelId = intNullToEmpty(reader1("functional_level_id"))
            sLevelDesc = sNullToEmpty(reader1("description"))
            fgFunctionalLevels.AddItem(sNullToEmpty(reader1("description")))
            r0 = fgFunctionalLevels.Rows(fgFunctionalLevels.Rows.Count - 1)
            r0.IsNode = True
            r0.Style = fgFunctionalLevels.Styles("HeaderNode")
            ' nNodeLevel0 now points at the level-1 node, so the Collapsed = True further down
            ' collapses each level row, never the root.
            nNodeLevel0 = r0.Node
            nNodeLevel0.Level = 1
            nodedata0.LevelId = iLevelId
            nodedata0.LevelDesc = sLevelDesc
            nodedata0.SeqNo = intNullToEmpty(reader1("sequence_no"))
            ' A level-1 row stores only LevelId, LevelDesc and SeqNo. SubLevelId and ItemLevelId
            ' stay unset, which pbNew, pbEdit and the match below rely on to tell the levels
            ' apart.
            r0.UserData = nodedata0

            sqlString = "select description, functional_sub_level_id, sequence_no "
            sqlString += " from functional_sub_levels "
            ' Only sub levels of the current level are read, in sequence_no order, so the grid
            ' order follows the stored sequence.
            sqlString += " where functional_level_id=" + iLevelId.ToString + " "
            sqlString += " order by sequence_no "

            ' gDBConnection2 is used because reader1 on gDBConnection1 is still open.
            Dim reader2 As SqlDataReader = dbHelper.ExecuteReader(gDBConnection2, CommandType.Text, sqlString)
            Dim iSubLevelId As Integer
            Dim sSubLevelDesc As String
            Dim nodedata1 As NodeData

            While reader2.Read
                nodedata1 = New NodeData
                iSubLevelId = intNullToEmpty(reader2("functional_sub_level_id"))
                sSubLevelDesc = sNullToEmpty(reader2("description"))
                fgFunctionalLevels.AddItem(sNullToEmpty(reader2("description")))
                r0 = fgFunctionalLevels.Rows(fgFunctionalLevels.Rows.Count - 1)
                r0.IsNode = True
                Dim nNodeLevel1 As C1.Win.C1FlexGrid.Node = r0.Node
                nNodeLevel1.Level = 2
                ' Each sub-level row copies its parent's id and description, so later actions need
                ' no lookup through the parent row.
                nodedata1.LevelId = iLevelId
                nodedata1.LevelDesc = sLevelDesc
                nodedata1.SubLevelId = iSubLevelId
                nodedata1.SubLevelDesc = sSubLevelDesc
                nodedata1.SeqNo = intNullToEmpty(reader2("sequence_no"))
                r0.UserData = nodedata1
                r0.Style = fgFunctionalLevels.Styles("HeaderNode")
                sqlString = "select description, functional_item_id, sequence_no "
                sqlString += " from functional_items "
                ' Items are filtered by both the level id and the sub-level id of the enclosing
                ' loops.
                sqlString += " where functional_level_id=" + iLevelId.ToString + " and functional_sub_level_id= " + iSubLevelId.ToString
                sqlString += " order by sequence_no "

                ' gDBConnection3 is used because reader1 and reader2 are both still open.
                Dim reader3 As SqlDataReader = dbHelper.ExecuteReader(gDBConnection3, CommandType.Text, sqlString)
                Dim iItemLevelId As Integer
                Dim sItemLevelDesc As String
                Dim nodedata2 As NodeData
                While reader3.Read
                    nodedata2 = New NodeData
                    iItemLevelId = intNullToEmpty(reader3("functional_item_id"))
                    sItemLevelDesc = sNullToEmpty(reader3("description"))
                    fgFunctionalLevels.AddItem(sNullToEmpty(reader3("description")))
                    r0 = fgFunctionalLevels.Rows(fgFunctionalLevels.Rows.Count - 1)
                    r0.IsNode = True
                    Dim nNodeLevel2 As C1.Win.C1FlexGrid.Node = r0.Node
                    nNodeLevel2.Level = 3
                    nodedata2.LevelId = iLevelId
                    nodedata2.LevelDesc = sLevelDesc
                    nodedata2.SubLevelId = iSubLevelId
                    nodedata2.SubLevelDesc = sSubLevelDesc
                    nodedata2.ItemLevelId = iItemLevelId
                    nodedata2.ItemLevelDesc = sItemLevelDesc
                    nodedata2.SeqNo = intNullToEmpty(reader3("sequence_no"))
                    r0.UserData = nodedata2
                    r0.Style = fgFunctionalLevels.Styles("HeaderNode")
                    ' Every node starts collapsed. The restore loop below expands only those that
                    ' were open before the rebuild.
                    nNodeLevel2.Collapsed = True

                End While
                reader3.Close()
                ' The sub-level node is collapsed only after all its items have been added beneath
                ' it.
                nNodeLevel1.Collapsed = True
            End While
            reader2.Close()
            nNodeLevel0.Collapsed = True
        End While
        reader1.Close()
        Dim r4 As C1.Win.C1FlexGrid.Row
        Dim nodeLevel As NodeData

        ' Restores expansion and selection in one pass over the new rows, skipping row 0.
        For Each r4 In fgFunctionalLevels.Rows
            If r4.Index <= 0 Then Continue For

            nodeLevel = CType(r4, C1.Win.C1FlexGrid.RowCol).UserData
            If aCollapsedRows.Count > 0 Then
                ' The root row is never collapsed above, so only level 1 and deeper need
                ' restoring.
                If r4.Node.Level > 0 Then
                    Dim nodeCollapsed As NodeData
                    For Each nodeCollapsed In aCollapsedRows
                        ' All three ids must match, so a sub-level row {3, 8, 0} matches a stored
                        ' {3, 8, 0} but not its item {3, 8, 5}.
                        If nodeLevel.LevelId = nodeCollapsed.LevelId And nodeLevel.SubLevelId = nodeCollapsed.SubLevelId And nodeLevel.ItemLevelId = nodeCollapsed.ItemLevelId Then
                            r4.Node.Collapsed = False
                        End If
                    Next
                End If
            End If

            ' Setting Row moves the cursor, so after a reorder or an edit the same logical row
            ' stays selected even though its index may have changed.
            If nodeLevel.LevelId = SelectedNodeData.LevelId And nodeLevel.SubLevelId = SelectedNodeData.SubLevelId And nodeLevel.ItemLevelId = SelectedNodeData.ItemLevelId Then
                fgFunctionalLevels.Row = r4.Index
            End If
        Next
        SelectedNodeData = Nothing
        ' Emptied so the next rebuild starts its capture from scratch.
        aCollapsedRows.Clear()
        ' The right-click menu is attached only when gInPhaseEnabled is False.
        If gInPhaseEnabled = False Then fgFunctionalLevels.ContextMenu = ContextMenu1
        bIsPopulating = False
    End Sub
    ''' <summary>
    ''' Walks up to the top ancestor first, then handles each node on the way back down. Ancestors
    ''' are therefore processed before descendants.
    ''' </summary>
    Private Sub ExpandParentNodes(ByVal nNode As C1.Win.C1FlexGrid.Node)
        If nNode Is Nothing Then Return
        If nNode.Parent IsNot Nothing Then
            ExpandParentNodes(nNode.Parent)
        End If
        ' Setting True and then False leaves the node expanded whatever its earlier state was.
        nNode.Collapsed = True
        nNode.Collapsed = False
    End Sub

    ''' <summary>
    ''' The context menu items reuse the button handlers, so both paths share the same checks.
    ''' </summary>
    Private Sub miAddItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miAddItem.Click
        pbNew.PerformClick()
    End Sub

    Private Sub miEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miEdit.Click
        pbEdit.PerformClick()
    End Sub
    ''' <summary>
    ''' Moves the selected row one place up among its siblings by swapping its sequence_no with the
    ''' previous sibling's, then rebuilds. For example, if the row has seq 3 and the previous
    ''' sibling has seq 2, the row gets 2 and the sibling gets 3.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
        If (fgFunctionalLevels.Row <= 0) Then
            Exit Sub
        End If
        Dim sUpdateSqlTop As String = String.Empty
        Dim sUpdateSqlBottom As String = String.Empty
        If fgFunctionalLevels.RowSel > 0 Then
            Dim iRow As Integer = fgFunctionalLevels.Row
            If iRow = 0 Then
                Exit Sub
            End If
            ' PrevNode is the previous sibling at the same level. The first child of any parent,
            ' and the root, have none, so nothing moves.
            If fgFunctionalLevels.Rows(iRow).Node.PrevNode Is Nothing Then
                Exit Sub
            End If
            Dim nodedata As NodeData
            ' The "Top" values come from the previous sibling, the "Bottom" values from the
            ' selected row.
            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelIdTop As Integer = nodedata.LevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSubLevelIdTop As Integer = nodedata.SubLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iItemLevelIdTop As Integer = nodedata.ItemLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSeqNoTop As Integer = nodedata.SeqNo

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelIdBottom As Integer = nodedata.LevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSubLevelIdBottom As Integer = nodedata.SubLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iItemLevelIdBottom As Integer = nodedata.ItemLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSeqNoBottom As Integer = nodedata.SeqNo

            ' nodedata ends on the selected row, so the rebuild below reselects the row that
            ' moved.
            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData

            ' The node level picks the table. Sub-level and item updates also filter on the parent
            ' ids, because the stored ids are matched together with their parents.
            If fgFunctionalLevels.Rows(iRow).Node.Level = 1 Then

                ' The selected row receives the sibling's seq, and the next statement gives the
                ' sibling the selected row's seq.
                sUpdateSqlTop = "update functional_levels set sequence_no = " + iSeqNoTop.ToString + " where functional_level_id = " + iLevelIdBottom.ToString

                sUpdateSqlBottom = "update functional_levels set sequence_no = " + iSeqNoBottom.ToString + " where functional_level_id = " + iLevelIdTop.ToString

            ElseIf fgFunctionalLevels.Rows(iRow).Node.Level = 2 Then

                sUpdateSqlTop = "update functional_sub_levels set sequence_no = " + iSeqNoTop.ToString + " where functional_sub_level_id = " + iSubLevelIdBottom.ToString + " and functional_level_id=" + iLevelIdBottom.ToString

                sUpdateSqlBottom = "update functional_sub_levels set sequence_no = " + iSeqNoBottom.ToString + " where functional_sub_level_id = " + iSubLevelIdTop.ToString + " and functional_level_id=" + iLevelIdTop.ToString

            ElseIf fgFunctionalLevels.Rows(iRow).Node.Level = 3 Then

                sUpdateSqlTop = "update functional_items set sequence_no = " + iSeqNoTop.ToString + " where functional_item_id = " + iItemLevelIdBottom.ToString + " and functional_level_id=" + iLevelIdBottom.ToString + " and functional_sub_level_id=" + iSubLevelIdBottom.ToString

                sUpdateSqlBottom = "update functional_items set sequence_no = " + iSeqNoBottom.ToString + " where functional_item_id = " + iItemLevelIdTop.ToString + " and functional_level_id=" + iLevelIdTop.ToString + " and functional_sub_level_id=" + iSubLevelIdTop.ToString

            End If

            ' Both updates go through separately. If the second fails after the first succeeded,
            ' the two siblings share one sequence_no until changed again.
            Try
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sUpdateSqlTop)
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sUpdateSqlBottom)

            Catch ex As Exception
                GlobalErrorHandler(ex)
            End Try

            ' Rebuilds from the database, so the grid shows the stored order even when an update
            ' failed.
            PopulateTree(nodedata)
            Dim r4 As C1.Win.C1FlexGrid.Row
            If aCollapsedRows.Count > 0 Then
                Dim nodeLevel As NodeData
                For Each r4 In fgFunctionalLevels.Rows
                    If r4.Index <= 0 Then Continue For
                    nodeLevel = CType(r4, C1.Win.C1FlexGrid.RowCol).UserData
                Next
            End If
            fgFunctionalLevels.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of btnUp. It swaps sequence_no with the next sibling, so the selected row moves one
    ''' place down.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown.Click
        If (fgFunctionalLevels.Row <= 0) Then
            Exit Sub
        End If
        Dim sUpdateSqlTop As String = String.Empty
        Dim sUpdateSqlBottom As String = String.Empty

        If fgFunctionalLevels.RowSel > 0 Then
            Dim iRow As Integer = fgFunctionalLevels.Row
            ' The last grid row can have no next sibling, so nothing moves.
            If iRow = fgFunctionalLevels.Rows.Count - 1 Then
                Exit Sub
            End If
            ' NextNode is Nothing for the last child of a parent, so a row never moves across into
            ' another parent.
            If fgFunctionalLevels.Rows(iRow).Node.NextNode Is Nothing Then
                Exit Sub
            End If
            Dim nodedata As NodeData
            ' In this handler the "Top" values come from the next sibling, the "Bottom" values
            ' from the selected row.
            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelIdTop As Integer = nodedata.LevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSubLevelIdTop As Integer = nodedata.SubLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iItemLevelIdTop As Integer = nodedata.ItemLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSeqNoTop As Integer = nodedata.SeqNo

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelIdBottom As Integer = nodedata.LevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSubLevelIdBottom As Integer = nodedata.SubLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iItemLevelIdBottom As Integer = nodedata.ItemLevelId

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSeqNoBottom As Integer = nodedata.SeqNo

            nodedata = CType(fgFunctionalLevels.Rows(iRow), C1.Win.C1FlexGrid.RowCol).UserData

            If fgFunctionalLevels.Rows(iRow).Node.Level = 1 Then

                ' The selected row takes the next sibling's seq, and the next sibling takes the
                ' selected row's seq.
                sUpdateSqlTop = "update functional_levels set sequence_no = " + iSeqNoTop.ToString + " where functional_level_id = " + iLevelIdBottom.ToString

                sUpdateSqlBottom = "update functional_levels set sequence_no = " + iSeqNoBottom.ToString + " where functional_level_id = " + iLevelIdTop.ToString

            ElseIf fgFunctionalLevels.Rows(iRow).Node.Level = 2 Then

                sUpdateSqlTop = "update functional_sub_levels set sequence_no = " + iSeqNoTop.ToString + " where functional_sub_level_id = " + iSubLevelIdBottom.ToString + " and functional_level_id=" + iLevelIdBottom.ToString

                sUpdateSqlBottom = "update functional_sub_levels set sequence_no = " + iSeqNoBottom.ToString + " where functional_sub_level_id = " + iSubLevelIdTop.ToString + " and functional_level_id=" + iLevelIdTop.ToString

            ElseIf fgFunctionalLevels.Rows(iRow).Node.Level = 3 Then

                sUpdateSqlTop = "update functional_items set sequence_no = " + iSeqNoTop.ToString + " where functional_item_id = " + iItemLevelIdBottom.ToString + " and functional_level_id=" + iLevelIdBottom.ToString + " and functional_sub_level_id=" + iSubLevelIdBottom.ToString

                sUpdateSqlBottom = "update functional_items set sequence_no = " + iSeqNoBottom.ToString + " where functional_item_id = " + iItemLevelIdTop.ToString + " and functional_level_id=" + iLevelIdTop.ToString + " and functional_sub_level_id=" + iSubLevelIdTop.ToString

            End If

            Try
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sUpdateSqlTop)
                dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sUpdateSqlBottom)

            Catch ex As Exception
                GlobalErrorHandler(ex)
            End Try

            ' Reselects the moved row by its ids after the rebuild.
            PopulateTree(nodedata)
            Dim r4 As C1.Win.C1FlexGrid.Row
            If aCollapsedRows.Count > 0 Then
                Dim nodeLevel As NodeData
                For Each r4 In fgFunctionalLevels.Rows
                    If r4.Index <= 0 Then Continue For
                    nodeLevel = CType(r4, C1.Win.C1FlexGrid.RowCol).UserData
                Next
            End If
            fgFunctionalLevels.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the add form that fits the selected row. The root adds a level, a level adds a sub
    ''' level, and a sub level or item adds an item.
    ''' </summary>
    Private Sub pbNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbNew.Click
        If fgFunctionalLevels.Row <= 0 Then
            MessageBox.Show("Please select a row before trying to add an item.")
            Exit Sub
        End If
        Dim nodedata As NodeData
        nodedata = CType(fgFunctionalLevels.Rows(fgFunctionalLevels.Row), C1.Win.C1FlexGrid.RowCol).UserData

        ' All ids zero only fits the root row. A level row has only LevelId set, and sub-level and
        ' item rows both have SubLevelId set.
        If nodedata.LevelId = 0 And nodedata.SubLevelId = 0 And nodedata.ItemLevelId = 0 Then
            Dim frmFunctionalLevelsEdit As New FunctionalLevelsEdit(0)
            ' The edit form's Populate event calls PopulateTree, so saving in that form rebuilds
            ' this tree with the NodeData it raises.
            AddHandler frmFunctionalLevelsEdit.Populate, AddressOf PopulateTree
            CenterMdiWindow(frmFunctionalLevelsEdit)
            frmFunctionalLevelsEdit.Show()

        ElseIf nodedata.LevelId > 0 And nodedata.SubLevelId = 0 And nodedata.ItemLevelId = 0 Then
            ' Passes 0 as the last argument, where pbEdit passes the existing sub-level id.
            Dim frmFunctionalSubLevelsEdit As New FunctionalSubLevelsEdit(nodedata.LevelId, nodedata.LevelDesc, 0)
            AddHandler frmFunctionalSubLevelsEdit.Populate, AddressOf PopulateTree
            CenterMdiWindow(frmFunctionalSubLevelsEdit)
            frmFunctionalSubLevelsEdit.Show()

        ElseIf nodedata.LevelId > 0 And nodedata.SubLevelId > 0 And nodedata.ItemLevelId >= 0 Then
            ' Item rows also match ItemLevelId >= 0, so adding from an item adds a sibling under
            ' the same sub level.
            Dim frmFunctionalItemsEdit As New FunctionalItemsEdit(nodedata.LevelId, nodedata.LevelDesc, nodedata.SubLevelId, nodedata.SubLevelDesc, 0)
            AddHandler frmFunctionalItemsEdit.Populate, AddressOf PopulateTree
            CenterMdiWindow(frmFunctionalItemsEdit)
            frmFunctionalItemsEdit.Show()
        End If

    End Sub
    ''' <summary>
    ''' Opens the edit form for the selected row's own level, passing its existing ids. The root row
    ''' matches no branch, so nothing opens for it.
    ''' </summary>
    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbEdit.Click
        If fgFunctionalLevels.Row <= 0 Then
            MessageBox.Show("Please select a row before trying to edit an item.")
            Exit Sub
        End If
        Dim nodedata As NodeData
        nodedata = CType(fgFunctionalLevels.Rows(fgFunctionalLevels.Row), C1.Win.C1FlexGrid.RowCol).UserData

        ' The deepest nonzero id decides the level: only LevelId for a level, plus SubLevelId for
        ' a sub level, plus ItemLevelId for an item.
        If nodedata.LevelId > 0 And nodedata.SubLevelId = 0 And nodedata.ItemLevelId = 0 Then
            Dim frmFunctionalLevelsEdit As New FunctionalLevelsEdit((nodedata.LevelId))
            AddHandler frmFunctionalLevelsEdit.Populate, AddressOf PopulateTree
            CenterMdiWindow(frmFunctionalLevelsEdit)
            frmFunctionalLevelsEdit.Show()

        ElseIf nodedata.LevelId > 0 And nodedata.SubLevelId > 0 And nodedata.ItemLevelId = 0 Then
            Dim frmFunctionalSubLevelsEdit As New FunctionalSubLevelsEdit((nodedata.LevelId), nodedata.LevelDesc, nodedata.SubLevelId)
            AddHandler frmFunctionalSubLevelsEdit.Populate, AddressOf PopulateTree
            CenterMdiWindow(frmFunctionalSubLevelsEdit)
            frmFunctionalSubLevelsEdit.Show()

        ElseIf nodedata.LevelId > 0 And nodedata.SubLevelId > 0 And nodedata.ItemLevelId > 0 Then
            Dim frmFunctionalItemsEdit As New FunctionalItemsEdit(nodedata.LevelId, nodedata.LevelDesc, nodedata.SubLevelId, nodedata.SubLevelDesc, nodedata.ItemLevelId)
            AddHandler frmFunctionalItemsEdit.Populate, AddressOf PopulateTree
            CenterMdiWindow(frmFunctionalItemsEdit)
            frmFunctionalItemsEdit.Show()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected row and everything beneath it, unless any item in that subtree is
    ''' referenced, and then rebuilds with nothing selected.
    ''' </summary>
    Private Sub pbRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbRemove.Click
        If fgFunctionalLevels.Row <= 0 Then
            MessageBox.Show("Please select a row before trying to add an item.")
            Exit Sub
        End If
        Dim row As Integer = fgFunctionalLevels.Row
        Dim nNode As C1.Win.C1FlexGrid.Node = fgFunctionalLevels.Rows(row).Node
        ' The check covers the whole subtree, so a level is blocked when any of its items is
        ' referenced.
        If IsAlreadyUse(nNode) Then
            If nNode.Level = 3 Then
                MessageBox.Show("You can not remove an item that is already in use.")
            Else
                MessageBox.Show("One or more of these items is already in use. You can not remove an item that is already in use.")
            End If
            Exit Sub
        End If
        ' The root row covers every level, so removing it asks the user first.
        If nNode.Level = 0 AndAlso MessageBox.Show("This will remove every functional level, sub level and item. Continue?", "Remove", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Exit Sub
        End If
        ' Children are deleted before their parent.
        DeleteRowFromDb(nNode)
        ' Passing Nothing leaves no row to reselect, since the removed row no longer exists.
        PopulateTree(Nothing)
    End Sub

    Private Sub fgFunctionalLevels_AfterCollapse(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgFunctionalLevels.AfterCollapse
        ' Reacts only to collapses after the first load that do not come from PopulateTree itself.
        If bLoadComplete = True And Not bIsPopulating Then

        End If
    End Sub
    ''' <summary>
    ''' Returns True when any item id under nNode, including nNode itself, appears in
    ''' phys_exam_function_limits or phys_exam_function_prior.
    ''' </summary>
    Private Function IsAlreadyUse(ByVal nNode As C1.Win.C1FlexGrid.Node) As Boolean
        Dim reader As SqlDataReader
        Dim sChildsFunctionalItemId As String = String.Empty
        Dim bUse As Boolean = False
        Dim sSqlStringLimit As String = "select functional_item_id From phys_exam_function_limits where functional_item_id IN ( "
        Dim sSqlStringPrior As String = "select functional_item_id From phys_exam_function_prior where functional_item_id IN ( "
        sChildsFunctionalItemId = GetChildsFunctionalItemId(nNode)
        ' A subtree with no item rows, such as a new level, has nothing to check and returns False
        ' without querying.
        If sChildsFunctionalItemId = String.Empty Then
            Return bUse
        End If
        ' GetChildsFunctionalItemId leaves a trailing comma. For example, "12,15," becomes
        ' "12,15", giving "... IN ( 12,15)".
        sChildsFunctionalItemId = sChildsFunctionalItemId.TrimEnd(","c)
        sSqlStringLimit += sChildsFunctionalItemId + ")"
        sSqlStringPrior += sChildsFunctionalItemId + ")"
        ' Reading any single row is enough to set bUse. The loop only drains the reader before it
        ' is closed.
        reader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSqlStringLimit)
        While reader.Read
            bUse = True
        End While
        reader.Close()

        reader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSqlStringPrior)
        While reader.Read
            bUse = True
        End While
        reader.Close()
        Return bUse
    End Function
    ''' <summary>
    ''' Returns True when a level-2 node's parent is expanded, or when a level-3 node's parent is
    ''' expanded or, failing that, its grandparent is. Level 1 always gives False.
    ''' </summary>
    Private Function IsAnyParentsCollapse(ByVal nNode As C1.Win.C1FlexGrid.Node) As Boolean
        Dim bReturnValue As Boolean = False
        Dim nParent As C1.Win.C1FlexGrid.Node

        If nNode.Level = 1 Then
            Return bReturnValue
        ElseIf nNode.Level = 2 Then
            nParent = nNode.Parent
            If nParent.Collapsed = False Then
                bReturnValue = True
            End If
        ElseIf nNode.Level = 3 Then
            nParent = nNode.Parent
            If nParent.Collapsed = False Then
                bReturnValue = True
            Else
                nParent = nParent.Parent
                If nParent.Collapsed = False Then
                    bReturnValue = True
                End If
            End If
        End If
        Return bReturnValue
    End Function
    ''' <summary>
    ''' Builds a comma-terminated list of the item ids in nNode's subtree, own id first, recursing
    ''' through children. A sub level with items 4 and 7 gives "4,7,".
    ''' </summary>
    Private Function GetChildsFunctionalItemId(ByVal nNode As C1.Win.C1FlexGrid.Node) As String
        Dim sFunctional_item_id As String = String.Empty
        Dim sReturnValue As String = String.Empty
        For Each nChild As C1.Win.C1FlexGrid.Node In nNode.Nodes
            sReturnValue += GetChildsFunctionalItemId(nChild)
        Next
        Dim nodedata As NodeData = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
        ' Only item rows have ItemLevelId above zero, so levels and sub levels add nothing
        ' themselves.
        If nodedata.ItemLevelId > 0 Then
            sFunctional_item_id = nodedata.ItemLevelId.ToString() + ","
        End If

        Return sFunctional_item_id + sReturnValue
    End Function
    ''' <summary>
    ''' Deletes nNode's subtree from the database depth-first, so items go before their sub level
    ''' and sub levels before their level. Each failure is reported and the walk continues.
    ''' </summary>
    Private Sub DeleteRowFromDb(ByVal nNode As C1.Win.C1FlexGrid.Node)
        For Each nChild As C1.Win.C1FlexGrid.Node In nNode.Nodes
            Me.DeleteRowFromDb(nChild)
        Next
        Dim sDeleteString As String = String.Empty
        ' The node level picks the table. Deeper levels also filter on their parent ids.
        If nNode.Level = 1 Then

            Dim nodedata As NodeData = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelId As Integer = nodedata.LevelId
            sDeleteString = "delete from functional_levels where functional_level_id = " + iLevelId.ToString
        ElseIf nNode.Level = 2 Then

            Dim nodedata As NodeData = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelId As Integer = nodedata.LevelId

            nodedata = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSubLevelId As Integer = nodedata.SubLevelId

            sDeleteString = "delete from functional_sub_levels where functional_sub_level_id = " + iSubLevelId.ToString + " and functional_level_id = " + iLevelId.ToString
        ElseIf nNode.Level = 3 Then

            Dim nodedata As NodeData = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iLevelId As Integer = nodedata.LevelId

            nodedata = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iSubLevelId As Integer = nodedata.SubLevelId

            nodedata = CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData
            Dim iItemLevelId As Integer = nodedata.ItemLevelId

            sDeleteString = "delete from functional_items where functional_item_id = " + iItemLevelId.ToString + "and functional_sub_level_id = " + iSubLevelId.ToString + " and functional_level_id = " + iLevelId.ToString
        End If
        Try
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sDeleteString)
        Catch ex As Exception
            GlobalErrorHandler(ex)
        End Try


    End Sub

    ''' <summary>
    ''' On a right click over a data cell, moves the cursor to that cell before the menu opens, so
    ''' the menu items act on the clicked row.
    ''' </summary>
    Private Sub fgFunctionalLevels_BeforeMouseDown(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.BeforeMouseDownEventArgs) Handles fgFunctionalLevels.BeforeMouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Clicks on fixed rows or columns leave the current selection unchanged.
            If fgFunctionalLevels.MouseCol >= fgFunctionalLevels.Cols.Fixed AndAlso fgFunctionalLevels.MouseRow >= fgFunctionalLevels.Rows.Fixed Then
                fgFunctionalLevels.Col = fgFunctionalLevels.MouseCol
                fgFunctionalLevels.Row = fgFunctionalLevels.MouseRow
            End If
        End If
    End Sub
End Class
