' Shows the levels and items of one duress/loss type as a tree in the fgDuressLevels grid and lets
' the user add, edit, reorder and remove them. PopulateTree rebuilds the whole grid from the
' duress_loss_levels and duress_loss_items tables: a root row, one level-1 row per level, and
' level-2 rows for that level's items, each carrying a swglobals.NodeData in its UserData. The
' handlers read that NodeData from the current row, then either write to the database and call
' PopulateTree again, or open an edit form whose Populate event is wired to PopulateTree. Rows
' that were expanded are remembered in aCollapsedRows across a rebuild, and after a move the moved
' row is made current again.
Imports melralin.solutions.globals
Imports melralin.solutions.swdbhelper

Public Class DuressLevels
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    ''' <summary>
    ''' UserData of the rows that were expanded when PopulateTree started; despite its name it holds
    ''' expanded rows. They are used to re-expand the matching rows after the rebuild, and the list
    ''' is cleared at the end of each PopulateTree.
    ''' </summary>
    Private aCollapsedRows As New System.Collections.ArrayList
    ''' <summary>
    ''' Set once LoadComplete has built the tree the first time; until then PopulateTree skips
    ''' capturing expanded rows because the grid holds nothing worth keeping.
    ''' </summary>
    Private bLoadComplete As Boolean
    ''' <summary>
    ''' True while PopulateTree rebuilds the grid, so fgDuressLevels_AfterCollapse can tell
    ''' collapses caused by the rebuild from ones the user makes.
    ''' </summary>
    Private bIsPopulating As Boolean
    ''' <summary>
    ''' Type id that filters duress_loss_levels in PopulateTree, scopes level deletes in
    ''' DeleteRowFromDb and is handed to DuressLevelsEdit.
    ''' </summary>
    Private LevelTypeId As Integer
    ''' <summary>
    ''' Form caption, text of the root row, and a value passed to both edit forms.
    ''' </summary>
    Private LevelTypeDesc As String

    ''' <summary>
    ''' Stores the type id and picks the caption: 1 gives "Duties Under Duress", and any other
    ''' value, including 0 or a negative, gives "Loss Of Enjoyment".
    ''' </summary>
    Public Sub New(ByVal pnTypeId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        LevelTypeId = pnTypeId

        If LevelTypeId = 1 Then
            LevelTypeDesc = "Duties Under Duress"
        Else
            LevelTypeDesc = "Loss Of Enjoyment"
        End If
        Me.Text = LevelTypeDesc

    End Sub

    ''' <summary>
    ''' Builds the tree for the first time with no row to reselect, then sets bLoadComplete so later
    ''' rebuilds capture and restore expanded rows.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        PopulateTree(Nothing)

        bLoadComplete = True
    End Function

    ''' <summary>
    ''' Clears and refills the grid from the database while keeping the user's view: rows that were
    ''' expanded before stay expanded, and the row whose LevelId, SubLevelId and ItemLevelId equal
    ''' those of SelectedNodeData becomes current. It is also attached to the edit forms' Populate
    ''' event, which is why it takes a NodeData.
    ''' </summary>
    Private Sub PopulateTree(ByVal SelectedNodeData As swglobals.NodeData)
        Dim iLevel As Integer
        Dim sText As String
        Dim sKeyName As String
        Dim nSequence As Integer

        Dim nChild As C1.Win.C1FlexGrid.Node
        Dim nNewNode As C1.Win.C1FlexGrid.Node
        Dim nItemNode As C1.Win.C1FlexGrid.Node

        Dim objrowUserDataDuressLevelData As swglobals.NodeData
        Dim objrowUserDataDuressLevelData1 As swglobals.NodeData
        Dim objrowUserDataDuressLevelData2 As swglobals.NodeData
        Dim objrowUserDataDuressLevelData3 As swglobals.NodeData
        Dim objrowUserDataDuressLevelData4 As swglobals.NodeData
        Dim objrowUserDataDuressLevelData5 As swglobals.NodeData
        Dim NodeData As swglobals.NodeData
        Dim prowNode As C1.Win.C1FlexGrid.Row

        Dim sbText As System.Text.StringBuilder
        Dim strSQL As String


        Dim eDataReaderDuressLossLevels As System.Data.SqlClient.SqlDataReader
        Dim eDataReaderDuressLossItems As System.Data.SqlClient.SqlDataReader
        Dim sdescription As String
        Dim ndurress_loss_level_id As Integer
        Dim sdescriptionItem As String
        Dim ndurress_loss_item_id As Integer


        'Duress levels node.
        Dim objDuressLevelsStyle As C1.Win.C1FlexGrid.CellStyle
        Dim objChildLevelStyle As C1.Win.C1FlexGrid.CellStyle
        Dim objChildItemStyle As C1.Win.C1FlexGrid.CellStyle

        'Remember the nodes that are currently expanded.
        '***************************************
        bIsPopulating = True
        ' Row 0 is skipped because the rebuild keeps it and it carries no node data.
        If bLoadComplete = True Then
            For Each rRow As C1.Win.C1FlexGrid.Row In fgDuressLevels.Rows
                If rRow.Index <= 0 Then
                    Continue For
                End If

                If Not rRow.Node.Collapsed Then
                    aCollapsedRows.Add(CType(rRow, C1.Win.C1FlexGrid.RowCol).UserData)
                End If
            Next
        End If
        '***************************************

        nSequence = 0
        sText = String.Empty

        ' Shrinking to one column and one row discards every tree row from the previous build
        ' while keeping row 0; each AddItem below appends after it.
        fgDuressLevels.Cols.Fixed = 0
        fgDuressLevels.Cols.Count = 1
        fgDuressLevels.Rows.Count = 1
        fgDuressLevels.ExtendLastCol = True
        fgDuressLevels.Styles.Normal.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        fgDuressLevels.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None


        fgDuressLevels.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw

        ' Named styles mark row kinds: "Node" is applied to the root row and "HeaderNode" to both
        ' level and item rows.
        objDuressLevelsStyle = fgDuressLevels.Styles.Add("Node")
        objDuressLevelsStyle.Font = New Font(Me.Font, FontStyle.Bold Or FontStyle.Italic)
        objDuressLevelsStyle.ForeColor = Color.Black

        objChildLevelStyle = fgDuressLevels.Styles.Add("DetailNode")
        objChildLevelStyle.Font = New Font(Me.Font, FontStyle.Bold)
        objChildLevelStyle.ForeColor = Color.DarkGreen

        objChildItemStyle = fgDuressLevels.Styles.Add("HeaderNode")
        objChildItemStyle.Font = New Font(Me.Font, FontStyle.Bold)
        objChildItemStyle.ForeColor = Color.Black

        ' The tree lines are drawn in column 0, the only column.
        fgDuressLevels.Tree.Column = 0
        fgDuressLevels.Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.SimpleLeaf
        fgDuressLevels.Tree.LineColor = Color.DarkBlue

        ' The root row gets no UserData; pbNew_Click treats a row whose three ids are all zero as
        ' the place to add a new level.
        fgDuressLevels.AddItem(LevelTypeDesc)

        prowNode = fgDuressLevels.Rows(fgDuressLevels.Rows.Count - 1)
        prowNode.IsNode = True
        prowNode.Style = fgDuressLevels.Styles.Item("Node")

        nNewNode = prowNode.Node
        ' iLevel is never assigned, so the root sits at tree level 0.
        nNewNode.Level = iLevel


        ' Levels of this type in sequence_no order. The levels table keys each level by
        ' duress_loss_item_id, which becomes NodeData.LevelId and is then used as
        ' duress_loss_level_id when fetching that level's items.
        strSQL = "select description, duress_loss_item_id, sequence_no " _
        & " from duress_loss_levels " _
        & " where duress_loss_type_id=" + Me.LevelTypeId.ToString + " " _
        & " order by duress_loss_type_id, sequence_no "

        ' The levels reader stays open on gDBConnection1 while each item query runs, so items are
        ' read on gDBConnection2. A SqlConnection cannot serve a second reader while one is open
        ' unless multiple active result sets are enabled.
        eDataReaderDuressLossLevels = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strSQL)
        Dim NewNodeData As swglobals.NodeData

        While eDataReaderDuressLossLevels.Read()
            NewNodeData = New swglobals.NodeData
            ndurress_loss_level_id = swglobals.intNullToEmpty(eDataReaderDuressLossLevels("duress_loss_item_id"))
            sdescription = swglobals.sNullToEmpty(eDataReaderDuressLossLevels("description"))

            fgDuressLevels.AddItem(swglobals.sNullToEmpty(eDataReaderDuressLossLevels("description")))

            prowNode = fgDuressLevels.Rows(fgDuressLevels.Rows.Count - 1)
            prowNode.IsNode = True
            prowNode.Style = fgDuressLevels.Styles.Item("HeaderNode")

            nNewNode = prowNode.Node
            nNewNode.Level = 1

            ' Level rows leave SubLevelId and ItemLevelId unset, so both stay zero. pbNew_Click
            ' and pbEdit_Click rely on ItemLevelId being zero to tell a level row from an item
            ' row.
            NewNodeData.LevelId = ndurress_loss_level_id
            NewNodeData.LevelDesc = sdescription
            NewNodeData.SeqNo = swglobals.intNullToEmpty(eDataReaderDuressLossLevels("sequence_no"))
            prowNode.UserData = NewNodeData

            strSQL = "select description, duress_loss_item_id, sequence_no "

            strSQL = strSQL + " from duress_loss_items "
            ' Items belong to a level through duress_loss_level_id and come back in their own
            ' sequence_no order.
            strSQL = strSQL + " where duress_loss_level_id=" + ndurress_loss_level_id.ToString + " "
            strSQL = strSQL + " order by sequence_no "

            eDataReaderDuressLossItems = dbHelper.ExecuteReader(swglobals.gDBConnection2, CommandType.Text, strSQL)
            While eDataReaderDuressLossItems.Read()
                Dim ItemNodeData As New swglobals.NodeData
                ndurress_loss_item_id = swglobals.intNullToEmpty(eDataReaderDuressLossItems("duress_loss_item_id"))
                sdescriptionItem = swglobals.sNullToEmpty(eDataReaderDuressLossItems("description"))

                fgDuressLevels.AddItem(swglobals.sNullToEmpty(eDataReaderDuressLossItems("description")))

                prowNode = fgDuressLevels.Rows(fgDuressLevels.Rows.Count - 1)
                prowNode.IsNode = True

                nItemNode = prowNode.Node
                nItemNode.Level = 2


                ' Item rows repeat the parent level's id and description. For example, item 12
                ' under level 5 carries LevelId 5 and ItemLevelId 12, and pbEdit_Click opens the
                ' item's form for level 5 from these values alone.
                ItemNodeData.LevelId = ndurress_loss_level_id
                ItemNodeData.LevelDesc = sdescription
                ItemNodeData.ItemLevelId = ndurress_loss_item_id
                ItemNodeData.ItemLevelDesc = sdescriptionItem
                ItemNodeData.SeqNo = swglobals.intNullToEmpty(eDataReaderDuressLossItems("sequence_no"))
                prowNode.UserData = ItemNodeData
                prowNode.Style = fgDuressLevels.Styles.Item("HeaderNode")
                ' Items start collapsed, and each level is collapsed after its items are added.
                ' The restore loop below reopens the ones the user had open.
                nItemNode.Collapsed = True
            End While
            ' Closing the items reader before the next level is read frees gDBConnection2 for the
            ' next item query.
            eDataReaderDuressLossItems.Close()

            nNewNode.Collapsed = True
        End While
        eDataReaderDuressLossLevels.Close()

        'Set Last Position
        '***************************************
        For Each rRow As C1.Win.C1FlexGrid.Row In fgDuressLevels.Rows
            If rRow.Index <= 0 Then
                Continue For
            End If

            objrowUserDataDuressLevelData = CType(CType(rRow, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)

            If aCollapsedRows.Count > 0 Then
                If rRow.Node.Level > 0 Then
                    For Each objrowUserDataDuressLevelData1 In aCollapsedRows
                        If objrowUserDataDuressLevelData.LevelId = objrowUserDataDuressLevelData1.LevelId And objrowUserDataDuressLevelData.SubLevelId = objrowUserDataDuressLevelData1.SubLevelId And objrowUserDataDuressLevelData.ItemLevelId = objrowUserDataDuressLevelData1.ItemLevelId Then
                            rRow.Node.Collapsed = False
                        End If
                    Next
                End If
            End If

            ' The same three-id match picks the row to make current; if several rows matched, the
            ' last one in grid order would win.
            If objrowUserDataDuressLevelData.LevelId = SelectedNodeData.LevelId And objrowUserDataDuressLevelData.SubLevelId = SelectedNodeData.SubLevelId And objrowUserDataDuressLevelData.ItemLevelId = SelectedNodeData.ItemLevelId Then
                fgDuressLevels.Row = rRow.Index
            End If
        Next
        SelectedNodeData = Nothing
        ' Clearing the list makes each rebuild start from a fresh capture.
        aCollapsedRows.Clear()
        '***************************************
        If swglobals.gInPhaseEnabled = False Then
            'When in PhaseEnabled, do not allow context menu editing
            fgDuressLevels.ContextMenu = ContextMenu1
        End If
        ' Cleared only here, so the whole rebuild, including the expansions made by the restore
        ' loop, counts as populating.
        bIsPopulating = False
    End Sub

    ''' <summary>
    ''' Expands nNode and all its ancestors. The recursion climbs to the root first, and on the way
    ''' back down each node is set collapsed and then expanded, so the outermost node opens before
    ''' its descendants.
    ''' </summary>
    Private Sub ExpandParentNodes(ByVal nNode As C1.Win.C1FlexGrid.Node)
        If nNode Is Nothing Then Exit Sub

        If Not nNode.Parent Is Nothing Then
            ExpandParentNodes(nNode.Parent)
        End If

        nNode.Collapsed = True
        nNode.Collapsed = False
    End Sub
#Region "Add"
    ''' <summary>
    ''' The context menu's Add reuses the toolbar button's handler through PerformClick, so both
    ''' paths run the same checks.
    ''' </summary>
    Private Sub miAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miAddItem.Click
        pbNew.PerformClick()
    End Sub
#End Region
#Region "Edit"
    ''' <summary>
    ''' The context menu's Edit goes through the same path as the toolbar Edit button.
    ''' </summary>
    Private Sub miEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miEdit.Click
        pbEdit.PerformClick()
    End Sub
#End Region
#Region "Change Position"
    ''' <summary>
    ''' Moves the current row one place up among its siblings. It swaps the row's sequence_no with
    ''' that of the previous sibling in the database, then rebuilds the tree with the moved row made
    ''' current.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim nFirstsequence_no, nSecondsequence_no As Integer
        Dim nFirstduress_loss_id, nSecondduress_loss_id As Integer
        Dim nFirstlevel_id, nSecondlevel_id As Integer
        Dim nFirstsublevel_id, nSecondsublevel_id As Integer

        Dim nFirstIndex, nSecondIndex As Integer
        Dim sFirstSQLQuery, sSecondSQLQuery As String
        Dim objrowUserDataDuressLevelData, objrowUserDataDuressLevelData1 As swglobals.NodeData

        ' There is nothing to move when the cursor is on row 0 or no row is current.
        If fgDuressLevels.Row <= 0 Then Exit Sub

        sFirstSQLQuery = String.Empty
        sSecondSQLQuery = String.Empty

        If fgDuressLevels.RowSel > 0 Then
            nSecondIndex = fgDuressLevels.Row

            If nSecondIndex = 0 Then
                Exit Sub
            End If

            ' The first child of a parent has no previous sibling and cannot move up. The root row
            ' also stops here, because it is the only level-0 node.
            If fgDuressLevels.Rows(nSecondIndex).Node.PrevNode Is Nothing Then
                Exit Sub
            End If


            ' The "Second" values come from the previous sibling and the "First" values from the
            ' current row.
            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondlevel_id = objrowUserDataDuressLevelData1.LevelId

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondsublevel_id = objrowUserDataDuressLevelData1.SubLevelId

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondduress_loss_id = objrowUserDataDuressLevelData1.ItemLevelId

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.PrevNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondsequence_no = objrowUserDataDuressLevelData1.SeqNo

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstlevel_id = objrowUserDataDuressLevelData.LevelId

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstsublevel_id = objrowUserDataDuressLevelData.SubLevelId

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstduress_loss_id = objrowUserDataDuressLevelData.ItemLevelId

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstsequence_no = objrowUserDataDuressLevelData.SeqNo

            ' The current row's NodeData is kept so PopulateTree can make the same row current
            ' after the rebuild.
            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)

            ' Worked example: a level with sequence_no 3 whose previous sibling has 2. The first
            ' update gives the current level 2, the second gives the sibling 3, and the ordered
            ' reload then lists the current level first. If both numbers are equal, the swap
            ' changes nothing visible.
            If fgDuressLevels.Rows(nSecondIndex).Node.Level = 1 Then
                sFirstSQLQuery = "update duress_loss_levels set sequence_no = " + nSecondsequence_no.ToString + " where duress_loss_item_id = " + nFirstlevel_id.ToString
                sSecondSQLQuery = "update duress_loss_levels set sequence_no = " + nFirstsequence_no.ToString + " where duress_loss_item_id = " + nSecondlevel_id.ToString
            ElseIf fgDuressLevels.Rows(nSecondIndex).Node.Level = 2 Then
                ' Items are updated on both their own id and their level id, so only that item
                ' under that level changes.
                sFirstSQLQuery = "update duress_loss_items set sequence_no = " + nSecondsequence_no.ToString + " where duress_loss_item_id = " + nFirstduress_loss_id.ToString + " and duress_loss_level_id=" + nFirstlevel_id.ToString
                sSecondSQLQuery = "update duress_loss_items set sequence_no = " + nFirstsequence_no.ToString + " where duress_loss_item_id = " + nSecondduress_loss_id.ToString + " and duress_loss_level_id=" + nSecondlevel_id.ToString
            ElseIf fgDuressLevels.Rows(nSecondIndex).Node.Level = 3 Then
                sFirstSQLQuery = "update duress_loss_items set sequence_no = " + nSecondsequence_no.ToString + " where duress_loss_item_id = " + nFirstduress_loss_id.ToString + " and duress_loss_type_id=" + nFirstlevel_id.ToString
                sSecondSQLQuery = "update duress_loss_items set sequence_no = " + nFirstsequence_no.ToString + " where duress_loss_item_id = " + nSecondduress_loss_id.ToString + " and duress_loss_type_id=" + nSecondlevel_id.ToString
            End If

            ' The two updates run as separate statements. An exception from either is passed to
            ' GlobalErrorHandler, and the tree is still rebuilt, showing whatever was written.
            Try
                dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sFirstSQLQuery)
                dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSecondSQLQuery)

            Catch ex As System.Exception
                swglobals.GlobalErrorHandler(ex)
            End Try
            PopulateTree(CType(objrowUserDataDuressLevelData1, swglobals.NodeData))

            If aCollapsedRows.Count > 0 Then
                For Each rRow As C1.Win.C1FlexGrid.Row In fgDuressLevels.Rows
                    If rRow.Index <= 0 Then
                        Continue For
                    End If

                    objrowUserDataDuressLevelData = CType(CType(rRow, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
                Next
            End If
            fgDuressLevels.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors btnUp_Click, but swaps sequence_no with the next sibling instead of the previous
    ''' one.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim nFirstsequence_no, nSecondsequence_no As Integer
        Dim nFirstduress_loss_id, nSecondduress_loss_id As Integer
        Dim nFirstlevel_id, nSecondlevel_id As Integer
        Dim nFirstsublevel_id, nSecondsublevel_id As Integer
        Dim nFirstIndex, nSecondIndex As Integer
        Dim sFirstSQLQuery, sSecondSQLQuery As String
        Dim objrowUserDataDuressLevelData, objrowUserDataDuressLevelData1 As swglobals.NodeData

        If fgDuressLevels.Row <= 0 Then Exit Sub

        sFirstSQLQuery = String.Empty
        sSecondSQLQuery = String.Empty

        If fgDuressLevels.RowSel > 0 Then
            nSecondIndex = fgDuressLevels.Row

            ' The last grid row has nothing below it. The NextNode check that follows also stops
            ' the last child of a level, whose next grid row belongs to another level.
            If nSecondIndex = fgDuressLevels.Rows.Count - 1 Then
                Exit Sub
            End If

            If fgDuressLevels.Rows(nSecondIndex).Node.NextNode Is Nothing Then
                Exit Sub
            End If

            ' Here the "Second" values come from the next sibling.
            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondlevel_id = objrowUserDataDuressLevelData1.LevelId

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondsublevel_id = objrowUserDataDuressLevelData1.SubLevelId

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondduress_loss_id = objrowUserDataDuressLevelData1.ItemLevelId

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex).Node.NextNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSecondsequence_no = objrowUserDataDuressLevelData1.SeqNo

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstlevel_id = objrowUserDataDuressLevelData.LevelId

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstsublevel_id = objrowUserDataDuressLevelData.SubLevelId

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstduress_loss_id = objrowUserDataDuressLevelData.ItemLevelId

            objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nFirstsequence_no = objrowUserDataDuressLevelData.SeqNo

            objrowUserDataDuressLevelData1 = CType(CType(fgDuressLevels.Rows(nSecondIndex), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)

            ' Worked example: a level with sequence_no 2 whose next sibling has 3. The current
            ' level gets 3 and the sibling gets 2, so after the reload the current level sits
            ' below it.
            If fgDuressLevels.Rows(nSecondIndex).Node.Level = 1 Then
                sFirstSQLQuery = "update duress_loss_levels set sequence_no = " + nSecondsequence_no.ToString + " where duress_loss_item_id = " + nFirstlevel_id.ToString
                sSecondSQLQuery = "update duress_loss_levels set sequence_no = " + nFirstsequence_no.ToString + " where duress_loss_item_id = " + nSecondlevel_id.ToString

            ElseIf fgDuressLevels.Rows(nSecondIndex).Node.Level = 2 Then
                sFirstSQLQuery = "update duress_loss_items set sequence_no = " + nSecondsequence_no.ToString + " where duress_loss_item_id = " + nFirstduress_loss_id.ToString + " and duress_loss_level_id=" + nFirstlevel_id.ToString
                sSecondSQLQuery = "update duress_loss_items set sequence_no = " + nFirstsequence_no.ToString + " where duress_loss_item_id = " + nSecondduress_loss_id.ToString + " and duress_loss_level_id=" + nSecondlevel_id.ToString
            ElseIf fgDuressLevels.Rows(nSecondIndex).Node.Level = 3 Then
                sFirstSQLQuery = "update duress_loss_items set sequence_no = " + nSecondsequence_no.ToString + " where duress_loss_item_id = " + nFirstduress_loss_id.ToString + " and duress_loss_type_id=" + nFirstlevel_id.ToString
                sSecondSQLQuery = "update duress_loss_items set sequence_no = " + nFirstsequence_no.ToString + " where duress_loss_item_id = " + nSecondduress_loss_id.ToString + " and duress_loss_type_id=" + nSecondlevel_id.ToString
            End If

            Try
                dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sFirstSQLQuery)
                dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSecondSQLQuery)

            Catch ex As System.Exception
                swglobals.GlobalErrorHandler(ex)
            End Try
            PopulateTree(CType(objrowUserDataDuressLevelData1, swglobals.NodeData))

            If aCollapsedRows.Count > 0 Then
                For Each rRow As C1.Win.C1FlexGrid.Row In fgDuressLevels.Rows
                    If rRow.Index <= 0 Then
                        Continue For
                    End If

                    objrowUserDataDuressLevelData = CType(CType(rRow, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
                Next
            End If
            fgDuressLevels.Focus()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Opens the add form that fits the current row: on the root, a new level of this type; on a
    ''' level or item row, a new item under that level. The form's Populate event is wired to
    ''' PopulateTree so the tree can be refreshed from it, and the form is opened with Show, so this
    ''' form stays usable.
    ''' </summary>
    Private Sub pbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim objrowUserDataDuressLevelData As swglobals.NodeData
        Dim formAddLevel As DuressLevelsEdit
        Dim formAddChildLevel, formAddChildItem As DuressItemsEdit

        If fgDuressLevels.Row <= 0 Then
            MessageBox.Show("Please select a row before trying to add an item.")
            Exit Sub
        End If
        objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(fgDuressLevels.Row), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)

        ' All three ids are zero only on the root row, whose UserData is never set. The last
        ' argument is 0 here, where pbEdit_Click passes the existing level's id.
        If objrowUserDataDuressLevelData.LevelId = 0 And objrowUserDataDuressLevelData.SubLevelId = 0 And objrowUserDataDuressLevelData.ItemLevelId = 0 Then
            formAddLevel = New DuressLevelsEdit(Me.LevelTypeId, Me.LevelTypeDesc, 0)
            AddHandler formAddLevel.Populate, AddressOf PopulateTree
            swglobals.CenterMdiWindow(formAddLevel)
            formAddLevel.Show()
            Exit Sub
        ElseIf objrowUserDataDuressLevelData.LevelId > 0 And objrowUserDataDuressLevelData.SubLevelId = 0 And objrowUserDataDuressLevelData.ItemLevelId >= 0 Then
            formAddChildLevel = New DuressItemsEdit(objrowUserDataDuressLevelData.LevelId, objrowUserDataDuressLevelData.LevelDesc, Me.LevelTypeDesc, 0)
            AddHandler formAddChildLevel.Populate, AddressOf PopulateTree
            swglobals.CenterMdiWindow(formAddChildLevel)
            formAddChildLevel.Show()
        ElseIf objrowUserDataDuressLevelData.LevelId > 0 And objrowUserDataDuressLevelData.SubLevelId > 0 And objrowUserDataDuressLevelData.ItemLevelId >= 0 Then
            formAddChildItem = New DuressItemsEdit(objrowUserDataDuressLevelData.SubLevelId, objrowUserDataDuressLevelData.SubLevelDesc, Me.LevelTypeDesc, 0)
            AddHandler formAddChildItem.Populate, AddressOf PopulateTree
            swglobals.CenterMdiWindow(formAddChildItem)
            formAddChildItem.Show()
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit form for an existing level or item. The root row matches neither branch, so
    ''' nothing opens when it is current.
    ''' </summary>
    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim objrowUserDataDuressLevelData As swglobals.NodeData
        Dim formEditLevel As DuressLevelsEdit
        Dim formEditChildLevel As DuressItemsEdit

        If fgDuressLevels.Row <= 0 Then
            MessageBox.Show("Please select a row before trying to edit an item.")
            Exit Sub
        End If

        objrowUserDataDuressLevelData = CType(CType(fgDuressLevels.Rows(fgDuressLevels.Row), C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
        ' A level row has only LevelId set. An item row also has ItemLevelId, which is passed
        ' where pbNew_Click passes 0.
        If objrowUserDataDuressLevelData.LevelId > 0 And objrowUserDataDuressLevelData.SubLevelId = 0 And objrowUserDataDuressLevelData.ItemLevelId = 0 Then
            formEditLevel = New DuressLevelsEdit(Me.LevelTypeId, Me.LevelTypeDesc, objrowUserDataDuressLevelData.LevelId)
            AddHandler formEditLevel.Populate, AddressOf PopulateTree
            swglobals.CenterMdiWindow(formEditLevel)
            formEditLevel.Show()
        ElseIf objrowUserDataDuressLevelData.LevelId > 0 And objrowUserDataDuressLevelData.SubLevelId = 0 And objrowUserDataDuressLevelData.ItemLevelId > 0 Then
            formEditChildLevel = New DuressItemsEdit(objrowUserDataDuressLevelData.LevelId, objrowUserDataDuressLevelData.LevelDesc, Me.LevelTypeDesc, objrowUserDataDuressLevelData.ItemLevelId)
            AddHandler formEditChildLevel.Populate, AddressOf PopulateTree
            swglobals.CenterMdiWindow(formEditChildLevel)
            formEditChildLevel.Show()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current row and everything beneath it from the database, unless an item in that
    ''' subtree is referenced from phys_exam_duties_duress or phys_exam_loss_enjoyment.
    ''' </summary>
    Private Sub pbRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRemove.Click
        Dim aNode As C1.Win.C1FlexGrid.Node
        Dim iRow As Integer
        Dim objrowUserDataDuressLevelData As swglobals.NodeData

        If fgDuressLevels.Row <= 0 Then
            MessageBox.Show("Please select a row before trying to add an item.")
            Exit Sub
        End If
        iRow = fgDuressLevels.Row
        aNode = fgDuressLevels.Rows(iRow).Node

        ' For an item row the check covers just that item; for a level or the root it covers every
        ' item beneath, hence the two messages.
        If IsAlreadyUse(aNode) Then
            If aNode.Level = 2 Then
                MessageBox.Show("You can not remove an item that is already in use.")
            Else
                MessageBox.Show("One or more of these items is already in use. You can not remove an item that is already in use.")
            End If
        Else
            ' The root row covers every level, so removing it asks the user first.
            If aNode.Level = 0 AndAlso MessageBox.Show("This will remove every level and item. Continue?", "Remove", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            ' DeleteRowFromDb works on the node still in the grid, and the tree is rebuilt from
            ' the database afterwards.
            DeleteRowFromDb(aNode)
            PopulateTree(objrowUserDataDuressLevelData)
        End If
    End Sub

    Private Sub fgDuressLevels_AfterCollapse(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgDuressLevels.AfterCollapse
        If bLoadComplete And Not bIsPopulating Then
        End If
    End Sub


    ''' <summary>
    ''' Returns True when any item id in nNode's subtree appears in phys_exam_duties_duress or
    ''' phys_exam_loss_enjoyment. Both tables are checked whatever LevelTypeId is.
    ''' </summary>
    Private Function IsAlreadyUse(ByVal nNode As C1.Win.C1FlexGrid.Node) As Boolean
        Dim eDataReaderItem As System.Data.SqlClient.SqlDataReader
        Dim sSQLChild As String
        Dim sSQLSubChild As String
        Dim sSQLDuressItem As String


        sSQLDuressItem = String.Empty
        IsAlreadyUse = False

        sSQLChild = "select duress_loss_item_id From phys_exam_duties_duress where duress_loss_item_id  IN ( "

        sSQLSubChild = "select duress_loss_item_id  From phys_exam_loss_enjoyment where duress_loss_item_id  IN ( "


        ' Worked example: a level with items 12 and 15 yields "12,15,", which is trimmed to
        ' "12,15", so both queries end in IN (12,15). A subtree with no items, such as an empty
        ' level, gives an empty string; the function then returns False without querying and never
        ' builds an empty IN ().
        sSQLDuressItem = Me.GetChildsDuressItemId(nNode)
        If sSQLDuressItem = String.Empty Then
            Exit Function
        Else
            sSQLDuressItem = sSQLDuressItem.TrimEnd(","c)
        End If
        sSQLChild = sSQLChild + sSQLDuressItem + ")"
        sSQLSubChild = sSQLSubChild + sSQLDuressItem + ")"

        eDataReaderItem = dbHelper.ExecuteReader(swglobals.gDBConnection1, _
            CommandType.Text, sSQLChild)
        ' One returned row is enough to mark the subtree as in use.
        While eDataReaderItem.Read()

            IsAlreadyUse = True

        End While
        eDataReaderItem.Close()

        eDataReaderItem = dbHelper.ExecuteReader(swglobals.gDBConnection1, _
         CommandType.Text, sSQLSubChild)
        While eDataReaderItem.Read()

            IsAlreadyUse = True

        End While
        eDataReaderItem.Close()

    End Function
    ''' <summary>
    ''' Despite its name, returns True when a parent is expanded. For a level-2 node that is its
    ''' parent; for a level-3 node it is its parent or, if that is collapsed, its grandparent. Level
    ''' 0 and level 1 nodes give False.
    ''' </summary>
    Private Function IsAnyParentsCollapse(ByVal nNode As C1.Win.C1FlexGrid.Node) As Boolean
        Dim nParent As C1.Win.C1FlexGrid.Node

        IsAnyParentsCollapse = False

        If nNode.Level = 1 Then
            Exit Function
        ElseIf nNode.Level = 2 Then
            nParent = nNode.Parent

            If nParent.Collapsed = False Then
                IsAnyParentsCollapse = True
            End If
        ElseIf nNode.Level = 3 Then
            nParent = nNode.Parent

            If nParent.Collapsed = False Then
                IsAnyParentsCollapse = True
            Else
                nParent = nParent.Parent
                If nParent.Collapsed = False Then
                    IsAnyParentsCollapse = True
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the item ids of nNode and all its descendants, each followed by a comma. Rows with
    ''' ItemLevelId 0, which are the root and level rows, add nothing themselves, so only item ids
    ''' appear. The node's own id comes first, then its children's lists in tree order.
    ''' </summary>
    Private Function GetChildsDuressItemId(ByVal nNode As C1.Win.C1FlexGrid.Node) As String
        Dim nChild As C1.Win.C1FlexGrid.Node
        Dim objrowUserDataDuressLevelData As swglobals.NodeData
        Dim strDuressIdList As String

        strDuressIdList = String.Empty
        GetChildsDuressItemId = String.Empty

        For Each nChild In nNode.Nodes
            GetChildsDuressItemId = GetChildsDuressItemId + Me.GetChildsDuressItemId(nChild)
        Next
        objrowUserDataDuressLevelData = CType(CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
        If objrowUserDataDuressLevelData.ItemLevelId > 0 Then
            strDuressIdList = objrowUserDataDuressLevelData.ItemLevelId.ToString + ","
        End If

        Return strDuressIdList + GetChildsDuressItemId
    End Function

    ''' <summary>
    ''' Deletes nNode's record and the records of all its descendants, children first, so a level's
    ''' items are deleted before the level row. Only level 1 and level 2 nodes build a statement;
    ''' for the root, the recursion over its children is what removes the levels and items.
    ''' </summary>
    Private Sub DeleteRowFromDb(ByVal nNode As C1.Win.C1FlexGrid.Node)
        Dim nLevel, nSubLevel, nDescItem As Integer
        Dim nChild As C1.Win.C1FlexGrid.Node
        Dim sSQL As String
        Dim objrowUserDataDuressLevelData As swglobals.NodeData

        For Each nChild In nNode.Nodes
            Me.DeleteRowFromDb(nChild)

        Next
        sSQL = String.Empty

        If nNode.Level = 1 Then
            objrowUserDataDuressLevelData = CType(CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nLevel = objrowUserDataDuressLevelData.LevelId
            ' Level deletes also match the form's type id, so a level id belonging to another type
            ' is left alone.
            sSQL = "delete from duress_loss_levels where duress_loss_item_id = " + nLevel.ToString + " and duress_loss_type_id=" + Me.LevelTypeId.ToString
        ElseIf nNode.Level = 2 Then
            objrowUserDataDuressLevelData = CType(CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nLevel = objrowUserDataDuressLevelData.LevelId

            objrowUserDataDuressLevelData = CType(CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nSubLevel = objrowUserDataDuressLevelData.SubLevelId

            objrowUserDataDuressLevelData = CType(CType(nNode.Row, C1.Win.C1FlexGrid.RowCol).UserData, swglobals.NodeData)
            nDescItem = objrowUserDataDuressLevelData.ItemLevelId
            ' Items are matched on their own id and their level's id.
            sSQL = "delete from duress_loss_items where duress_loss_item_id = " + nDescItem.ToString + "and duress_loss_level_id = " + nLevel.ToString
        End If

        ' A failure is passed to GlobalErrorHandler inside this call, so the caller's loop carries
        ' on with the remaining siblings and then the parent.
        Try
            dbHelper.ExecuteNonQuery(swglobals.gDBConnection1, CommandType.Text, sSQL)

        Catch e As System.Exception
            swglobals.GlobalErrorHandler(e)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the cursor to the row under the mouse on a right-click, so the context menu's Add and
    ''' Edit act on that row.
    ''' </summary>
    Private Sub fgDuressLevels_BeforeMouseDown(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.BeforeMouseDownEventArgs) Handles fgDuressLevels.BeforeMouseDown
        'this code sets the cursor position to the row the user right clicks on
        If e.Button = MouseButtons.Right Then
            Dim bIsInFixedArea As Boolean
            ' The flag is True when the mouse is outside the fixed area, despite its name. With
            ' Cols.Fixed set to 0 only fixed rows count, so a right-click on a fixed row leaves
            ' the cursor where it was.
            bIsInFixedArea = IIf(fgDuressLevels.MouseCol < fgDuressLevels.Cols.Fixed OrElse fgDuressLevels.MouseRow < fgDuressLevels.Rows.Fixed, False, True)

            If bIsInFixedArea Then
                fgDuressLevels.Col = fgDuressLevels.MouseCol
                fgDuressLevels.Row = fgDuressLevels.MouseRow
            End If
        End If

    End Sub

End Class
