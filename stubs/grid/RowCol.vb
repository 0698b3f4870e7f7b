' Stands in for the third-party grid's rows, columns, tree nodes, event arguments and enums (C1.Win.C1FlexGrid),
' which can't be had here. Only the members the screens call are written.
Namespace C1.Win.C1FlexGrid

    ''' <summary>What rows have in common: an object the caller attaches.</summary>
    Public Class RowCol
        Public Property UserData() As Object
    End Class

    ''' <summary>One grid row: its cells, height, style and, in a tree, its node.</summary>
    Public Class Row
        Inherits RowCol

        Friend ReadOnly Grid As C1FlexGrid
        Friend Idx As Integer
        Friend ReadOnly Cells As New Dictionary(Of Integer, Object)
        Friend HeightValue As Integer = -1
        ''' <summary>False until AutoSizeRows has fitted the height to the current cells.</summary>
        Friend Measured As Boolean
        Private _style As CellStyle
        Private _node As Node

        Friend Sub New(ByVal grid As C1FlexGrid)
            Me.Grid = grid
        End Sub

        ''' <summary>The cell value; an empty cell is Nothing. Row 0, when fixed, shows the column captions.</summary>
        Default Public Property Item(ByVal col As Integer) As Object
            Get
                Dim value As Object = Nothing
                If Cells.TryGetValue(col, value) Then Return value
                If Idx = 0 AndAlso Grid.Rows.Fixed > 0 AndAlso col >= 0 AndAlso col < Grid.Cols.Count Then
                    Return Grid.Cols(col).Caption
                End If
                Return Nothing
            End Get
            Set(ByVal value As Object)
                Cells(col) = value
                Measured = False
                Grid.Changed()
            End Set
        End Property

        Public ReadOnly Property Index() As Integer
            Get
                Return Idx
            End Get
        End Property

        Public Property Height() As Integer
            Get
                ' An unset height reads here as the default row size. In C1FlexGrid, Height gives
                ' -1 for a row that uses the default, and HeightDisplay gives the drawn height.
                Return If(HeightValue >= 0, HeightValue, Grid.Rows.EffectiveDefaultSize)
            End Get
            Set(ByVal value As Integer)
                HeightValue = value
                Grid.Changed()
            End Set
        End Property

        Public Property Style() As CellStyle
            Get
                Return _style
            End Get
            Set(ByVal value As CellStyle)
                _style = value
                Grid.Changed()
            End Set
        End Property

        Public Property IsNode() As Boolean
            Get
                Return _node IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso _node Is Nothing Then
                    _node = New Node(Me)
                ElseIf Not value Then
                    _node = Nothing
                End If
                Grid.Changed()
            End Set
        End Property

        Public ReadOnly Property Node() As Node
            Get
                Return _node
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A tree node. The tree is held in the row order: a node's parent is the nearest node row above it with a
    ''' smaller Level, and a collapsed node hides every row below it with a greater Level.
    ''' </summary>
    Public Class Node
        Private ReadOnly _row As Row
        Private _level As Integer
        Private _collapsed As Boolean

        Friend Sub New(ByVal row As Row)
            _row = row
        End Sub

        Public Property Level() As Integer
            Get
                Return _level
            End Get
            Set(ByVal value As Integer)
                _level = value
                _row.Grid.Changed()
            End Set
        End Property

        Public Property Collapsed() As Boolean
            Get
                Return _collapsed
            End Get
            Set(ByVal value As Boolean)
                If value = _collapsed Then Return
                _collapsed = value
                _row.Grid.Changed()
                ' Handlers get only the tree column in this stub. The library's RowColEventArgs
                ' for AfterCollapse also carries the row of the node.
                _row.Grid.OnAfterCollapse(New RowColEventArgs(_row.Grid.Tree.Column))
            End Set
        End Property

        Public ReadOnly Property Row() As Row
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Parent() As Node
            Get
                For i As Integer = _row.Idx - 1 To 0 Step -1
                    Dim n As Node = _row.Grid.Rows(i).Node
                    If n IsNot Nothing AndAlso n._level < _level Then Return n
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>The previous sibling: the search stops at the parent.</summary>
        Public ReadOnly Property PrevNode() As Node
            Get
                Return Sibling(-1)
            End Get
        End Property

        Public ReadOnly Property NextNode() As Node
            Get
                Return Sibling(1)
            End Get
        End Property

        Private Function Sibling(ByVal direction As Integer) As Node
            Dim rows As RowCollection = _row.Grid.Rows
            Dim i As Integer = _row.Idx + direction
            While i >= 0 AndAlso i < rows.Count
                Dim n As Node = rows(i).Node
                If n IsNot Nothing Then
                    If n._level = _level Then Return n
                    If n._level < _level Then Return Nothing
                End If
                i += direction
            End While
            Return Nothing
        End Function

        ''' <summary>The direct children, in row order.</summary>
        Public ReadOnly Property Nodes() As List(Of Node)
            Get
                Dim children As New List(Of Node)
                Dim rows As RowCollection = _row.Grid.Rows
                Dim lowest As Integer = Integer.MaxValue
                For i As Integer = _row.Idx + 1 To rows.Count - 1
                    Dim n As Node = rows(i).Node
                    If n Is Nothing Then Continue For
                    If n._level <= _level Then Exit For
                    ' A node is a child when no node between it and this one has a smaller level.
                    If n._level <= lowest Then
                        children.Add(n)
                        lowest = n._level
                    End If
                Next
                Return children
            End Get
        End Property
    End Class

    ''' <summary>All rows, fixed rows first.</summary>
    Public Class RowCollection
        Implements IEnumerable

        Private ReadOnly _grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Row)
        Private _fixed As Integer = 1
        Private _defaultSize As Integer = -1

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        ''' <summary>Appends an empty row. The first data row becomes current when no row is.</summary>
        Public Function Add() As Row
            Dim r As New Row(_grid)
            r.Idx = List.Count
            List.Add(r)
            If _grid.Row < 0 AndAlso r.Idx >= _fixed Then _grid.Row = r.Idx
            _grid.Changed()
            Return r
        End Function

        ''' <summary>The number of rows including fixed ones; any value is taken, 0 included.</summary>
        Public Property Count() As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                If value < List.Count Then
                    RemoveRange(value, List.Count - value)
                Else
                    While List.Count < value
                        Add()
                    End While
                End If
            End Set
        End Property

        Public Property Fixed() As Integer
            Get
                Return _fixed
            End Get
            Set(ByVal value As Integer)
                _fixed = value
                _grid.Changed()
            End Set
        End Property

        Public Property DefaultSize() As Integer
            Get
                Return EffectiveDefaultSize
            End Get
            Set(ByVal value As Integer)
                _defaultSize = value
                _grid.Changed()
            End Set
        End Property

        Friend ReadOnly Property EffectiveDefaultSize() As Integer
            Get
                Return If(_defaultSize > 0, _defaultSize, _grid.Font.Height + 6)
            End Get
        End Property

        Public Sub Remove(ByVal index As Integer)
            RemoveRange(index, 1)
        End Sub

        Public Sub RemoveRange(ByVal start As Integer, ByVal count As Integer)
            If count <= 0 Then Return
            List.RemoveRange(start, count)
            For i As Integer = start To List.Count - 1
                List(i).Idx = i
            Next
            _grid.ClampSelection()
            _grid.Changed()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    ''' <summary>One column, as ColumnInfo describes it.</summary>
    Public Class Column
        Private ReadOnly _grid As C1FlexGrid
        Friend WidthValue As Integer = -1
        Friend Caption As String
        Friend Visible As Boolean = True
        Friend AllowEditing As Boolean = True
        Friend DataType As Type
        Private _style As CellStyle

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        ''' <summary>A style for every data cell of the column.</summary>
        Public Property Style() As CellStyle
            Get
                Return _style
            End Get
            Set(ByVal value As CellStyle)
                _style = value
                _grid.Changed()
            End Set
        End Property

        ''' <summary>Sets the column from the "Key:Value;" pairs of one ColumnInfo entry.</summary>
        Friend Sub ApplyInfo(ByVal body As String)
            For Each p As KeyValuePair(Of String, String) In CellStyle.SplitProperties(body)
                Select Case p.Key.ToLowerInvariant()
                    Case "width"
                        WidthValue = CInt(p.Value)
                    Case "caption"
                        Caption = p.Value
                    Case "visible"
                        Visible = CBool(p.Value)
                    Case "allowediting"
                        AllowEditing = CBool(p.Value)
                    Case "datatype"
                        DataType = Type.GetType(p.Value)
                    Case "style"
                        ApplyInfo(p.Value)
                    Case Else
                        If _style Is Nothing Then _style = New CellStyle(Nothing)
                        _style.ApplyProperty(p.Key, p.Value)
                End Select
            Next
        End Sub
    End Class

    Public Class ColumnCollection
        Private ReadOnly _grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Column)
        Private _fixed As Integer

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public Property Count() As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                If value < List.Count Then List.RemoveRange(value, List.Count - value)
                While List.Count < value
                    List.Add(New Column(_grid))
                End While
                _grid.Changed()
            End Set
        End Property

        Public Property Fixed() As Integer
            Get
                Return _fixed
            End Get
            Set(ByVal value As Integer)
                _fixed = value
                _grid.Changed()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property
    End Class

    ''' <summary>Where and how the tree is drawn.</summary>
    Public Class GridTree
        Private ReadOnly _grid As C1FlexGrid
        Private _column As Integer
        Private _lineColor As Color = Color.Gray

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public Property Column() As Integer
            Get
                Return _column
            End Get
            Set(ByVal value As Integer)
                _column = value
                _grid.Changed()
            End Set
        End Property

        ''' <summary>Held only: the boxes are drawn the same for every style.</summary>
        Public Property Style() As TreeStyleFlags

        ''' <summary>The colour of the expand/collapse boxes.</summary>
        Public Property LineColor() As Color
            Get
                Return _lineColor
            End Get
            Set(ByVal value As Color)
                _lineColor = value
                _grid.Changed()
            End Set
        End Property
    End Class

    ''' <summary>The selected rows; r1 is the top one, -1 when none is selected.</summary>
    Public Class CellRange
        Private ReadOnly _r1 As Integer

        Friend Sub New(ByVal r1 As Integer)
            _r1 = r1
        End Sub

        Public ReadOnly Property r1() As Integer
            Get
                Return _r1
            End Get
        End Property
    End Class

    Public Class RowColEventArgs
        Inherits EventArgs
        Private ReadOnly _col As Integer

        Public Sub New(ByVal col As Integer)
            _col = col
        End Sub

        Public ReadOnly Property Col() As Integer
            Get
                Return _col
            End Get
        End Property
    End Class

    Public Class BeforeMouseDownEventArgs
        Inherits EventArgs
        Private ReadOnly _button As MouseButtons

        Public Sub New(ByVal button As MouseButtons)
            _button = button
        End Sub

        Public ReadOnly Property Button() As MouseButtons
            Get
                Return _button
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One cell about to be painted. A handler that draws the cell itself sets Handled; DrawCell paints the parts of
    ''' the default look it asks for. Style is a copy made for this paint only.
    ''' </summary>
    Public Class OwnerDrawCellEventArgs
        Inherits EventArgs
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _graphics As Graphics
        Private ReadOnly _row, _col As Integer
        Private ReadOnly _bounds As Rectangle
        Private ReadOnly _style As CellStyle

        Friend Sub New(ByVal grid As C1FlexGrid, ByVal graphics As Graphics, ByVal row As Integer, ByVal col As Integer, ByVal bounds As Rectangle, ByVal style As CellStyle)
            _grid = grid
            _graphics = graphics
            _row = row
            _col = col
            _bounds = bounds
            _style = style
        End Sub

        Public ReadOnly Property Row() As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Col() As Integer
            Get
                Return _col
            End Get
        End Property

        Public ReadOnly Property Style() As CellStyle
            Get
                Return _style
            End Get
        End Property

        Public ReadOnly Property Graphics() As Graphics
            Get
                Return _graphics
            End Get
        End Property

        Public ReadOnly Property Bounds() As Rectangle
            Get
                Return _bounds
            End Get
        End Property

        Public Property Handled() As Boolean

        Public Sub DrawCell(ByVal flags As DrawCellFlags)
            If (flags And DrawCellFlags.Background) <> 0 Then _grid.PaintBackground(_graphics, _bounds, _style)
            If (flags And DrawCellFlags.Border) <> 0 Then _grid.PaintBorder(_graphics, _bounds, _style)
        End Sub
    End Class

    Public Enum SelectionModeEnum
        Row
    End Enum

    Public Enum TextAlignEnum
        LeftTop
        LeftCenter
    End Enum

    Public Enum HighLightEnum
        Always
        WithFocus
        Never
    End Enum

    Public Enum DrawModeEnum
        Normal
        OwnerDraw
    End Enum

    Public Enum BorderStyleEnum
        None
        Flat
    End Enum

    Public Enum AllowSortingEnum
        None
    End Enum

    Public Enum AllowMergingEnum
        Spill
    End Enum

    <Flags()> Public Enum TreeStyleFlags
        Simple = 1
        SimpleLeaf = 2
        LeafLines = 4
    End Enum

    <Flags()> Public Enum ClearFlags
        UserData = 1
    End Enum

    <Flags()> Public Enum DrawCellFlags
        Background = 1
        Border = 2
    End Enum

    Public Enum VisualStyle
        Office2007Silver
    End Enum

End Namespace
