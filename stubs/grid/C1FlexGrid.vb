' Stands in for the third-party grid control C1.Win.C1FlexGrid.C1FlexGrid, which can't be had here: an owner-drawn
' Windows Forms control holding cells in rows and columns, with fixed header rows, row selection by mouse and keys,
' check-box cells the user ticks, tree nodes that collapse and expand, named styles, and the events the screens handle.
Namespace C1.Win.C1FlexGrid

    Public Class C1FlexGrid
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private Const TreeIndent As Integer = 16
        Private Const DefaultColumnWidth As Integer = 100

        Private ReadOnly _rows As RowCollection
        Private ReadOnly _cols As ColumnCollection
        Private ReadOnly _tree As GridTree
        Private _styles As New CellStyleCollection()
        Private ReadOnly _vBar As New VScrollBar()
        Private ReadOnly _hBar As New HScrollBar()
        ''' <summary>The current (and selected) row; -1 when none.</summary>
        Private _row As Integer = -1
        Private _col As Integer = -1
        Private _mouseRow As Integer = -1
        Private _mouseCol As Integer = -1

        ' Layout, worked out again on the next paint, hit test or scroll after any change.
        Private _layoutDirty As Boolean = True
        ''' <summary>The non-fixed rows that no collapsed node hides, in order.</summary>
        Private ReadOnly _shownRows As New List(Of Integer)
        Private _dataWidth, _dataHeight As Integer
        Private _vNeeded, _hNeeded As Boolean

        Public Event AfterCollapse(ByVal sender As Object, ByVal e As RowColEventArgs)
        Public Event BeforeMouseDown(ByVal sender As Object, ByVal e As BeforeMouseDownEventArgs)
        Public Event OwnerDrawCell(ByVal sender As Object, ByVal e As OwnerDrawCellEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _rows = New RowCollection(Me)
            _cols = New ColumnCollection(Me)
            _tree = New GridTree(Me)
            _cols.Count = 1
            _rows.Count = 1
            _vBar.Visible = False
            _hBar.Visible = False
            AddHandler _vBar.ValueChanged, AddressOf ScrollChanged
            AddHandler _hBar.ValueChanged, AddressOf ScrollChanged
            Controls.Add(_vBar)
            Controls.Add(_hBar)
        End Sub

#Region "Settings"
        ''' <summary>
        ''' "N,F,0,0,0,115,Columns:0{Width:0;Caption:""ID"";Visible:False;...}&lt;TAB&gt;1{...}&lt;TAB&gt;": N columns, F of
        ''' them fixed, then each listed column's settings. Nothing leaves the columns as they are.
        ''' </summary>
        Public WriteOnly Property ColumnInfo() As String
            Set(ByVal value As String)
                If String.IsNullOrEmpty(value) Then Return
                Dim marker As Integer = value.IndexOf("Columns:", StringComparison.Ordinal)
                Dim head() As String = If(marker >= 0, value.Substring(0, marker), value).Split(","c)
                _cols.Count = 0
                _cols.Count = CInt(head(0))
                If head.Length > 1 AndAlso IsNumeric(head(1)) Then _cols.Fixed = CInt(head(1))
                If marker < 0 Then Return
                For Each entry As String In value.Substring(marker + 8).Split(ControlChars.Tab)
                    Dim open As Integer = entry.IndexOf("{"c)
                    Dim close As Integer = entry.LastIndexOf("}"c)
                    If open <= 0 OrElse close < open Then Continue For
                    Dim index As Integer = CInt(entry.Substring(0, open))
                    If index < _cols.Count Then _cols(index).ApplyInfo(entry.Substring(open + 1, close - open - 1))
                Next
            End Set
        End Property

        ''' <summary>Style definitions in the CellStyleCollection form, merged into the grid's styles.</summary>
        Public WriteOnly Property StyleInfo() As String
            Set(ByVal value As String)
                CellStyle.ApplyDefinition(_styles, value)
                Changed()
            End Set
        End Property

        Public Property Styles() As CellStyleCollection
            Get
                Return _styles
            End Get
            Set(ByVal value As CellStyleCollection)
                _styles = value
                Changed()
            End Set
        End Property

        ''' <summary>When False, check-box cells can't be ticked.</summary>
        Public Property AllowEditing As Boolean = True
        ''' <summary>The last visible column fills the width left over.</summary>
        Public Property ExtendLastCol As Boolean
        Public Property SelectionMode As SelectionModeEnum
        Public Property HighLight As HighLightEnum
        ''' <summary>OwnerDraw raises OwnerDrawCell for every cell painted.</summary>
        Public Property DrawMode As DrawModeEnum
        ' Held only: the grid never sorts, merges, edits through a list or changes its look by these.
        Public Property AllowSorting As AllowSortingEnum
        Public Property AllowMerging As AllowMergingEnum
        Public Property AutoResize As Boolean
        Public Property ComboList As String
        Public Property VisualStyle As VisualStyle

        Public ReadOnly Property Rows() As RowCollection
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property Cols() As ColumnCollection
            Get
                Return _cols
            End Get
        End Property

        Public ReadOnly Property Tree() As GridTree
            Get
                Return _tree
            End Get
        End Property
#End Region

#Region "Cells and selection"
        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Return _rows(row)(col)
            End Get
            Set(ByVal value As Object)
                _rows(row)(col) = value
            End Set
        End Property

        ''' <summary>The text a cell shows; "" for an empty cell.</summary>
        Public Function GetDataDisplay(ByVal row As Integer, ByVal col As Integer) As String
            ' This stub shows the raw value's ToString, unlike C1FlexGrid, which applies the
            ' column's Format string and data map to build the displayed text.
            Dim value As Object = Item(row, col)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return value.ToString()
        End Function

        ''' <summary>The current row, -1 when none. Setting it selects that row and scrolls it into view.</summary>
        Public Property Row() As Integer
            Get
                Return _row
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= _rows.Count Then Throw New ArgumentOutOfRangeException("Row")
                _row = value
                ShowRow(value)
                Invalidate()
            End Set
        End Property

        ''' <summary>The selected row: selection is one whole row, so this is Row.</summary>
        Public ReadOnly Property RowSel() As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Selection() As CellRange
            Get
                Return New CellRange(_row)
            End Get
        End Property

        Public Property Col() As Integer
            Get
                Return _col
            End Get
            Set(ByVal value As Integer)
                _col = value
            End Set
        End Property

        ''' <summary>The row under the mouse at its last move or press; -1 outside every row.</summary>
        Public ReadOnly Property MouseRow() As Integer
            Get
                Return _mouseRow
            End Get
        End Property

        Public ReadOnly Property MouseCol() As Integer
            Get
                Return _mouseCol
            End Get
        End Property

        ''' <summary>The last row shown in the grid's window; 0 while only the header row exists.</summary>
        Public ReadOnly Property BottomRow() As Integer
            Get
                EnsureLayout()
                Dim last As Integer = Math.Min(_rows.Fixed, _rows.Count) - 1
                Dim y As Integer = FixedRowsHeight()
                For p As Integer = TopIndex To _shownRows.Count - 1
                    If y >= _dataHeight Then Exit For
                    last = _shownRows(p)
                    y += _rows(last).Height
                Next
                Return last
            End Get
        End Property

        ''' <summary>Makes (row, col) the current cell; show scrolls it into view.</summary>
        Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer, ByVal show As Boolean)
            _row = row
            _col = col
            If show Then ShowRow(row)
            Invalidate()
        End Sub

        ''' <summary>Appends a row with text in its first column.</summary>
        Public Sub AddItem(ByVal text As String)
            ' The whole text goes into the first column in this stub, unlike C1FlexGrid, which
            ' splits the text at its clip separators (tab by default) into consecutive columns.
            _rows.Add()(0) = text
        End Sub

        ''' <summary>Clears every row's UserData, the one thing ClearFlags names.</summary>
        Public Sub Clear(ByVal flags As ClearFlags)
            ' The flags argument is ignored and only UserData is cleared in this stub, unlike
            ' C1FlexGrid, where the flags choose whether cell content, styles, user data or all of
            ' them are cleared.
            For Each r As Row In _rows.List
                r.UserData = Nothing
            Next
        End Sub

        ''' <summary>Fits each row's height to its cells' text, wrapped where the style wraps.</summary>
        Public Sub AutoSizeRows()
            EnsureLayout()
            Dim widths() As Integer = ColumnWidths()
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                For r As Integer = 0 To _rows.Count - 1
                    Dim rw As Row = _rows(r)
                    If rw.Measured Then Continue For
                    Dim h As Integer = _rows.EffectiveDefaultSize
                    For c As Integer = 0 To widths.Length - 1
                        Dim text As String = GetDataDisplay(r, c)
                        If widths(c) = 0 OrElse text.Length = 0 Then Continue For
                        Dim style As CellStyle = CellStyleAt(r, c)
                        Using fmt As StringFormat = TextFormat(style)
                            Dim size As SizeF = g.MeasureString(text, style.Font, If(style.WordWrap, Math.Max(1, widths(c) - 4), 100000), fmt)
                            h = Math.Max(h, CInt(Math.Ceiling(size.Height)) + 4)
                        End Using
                    Next
                    rw.HeightValue = h
                    rw.Measured = True
                Next
            End Using
            Changed()
        End Sub

        ''' <summary>Fits a column's width to its widest text, at most the grid's width.</summary>
        Public Sub AutoSizeCol(ByVal col As Integer)
            Dim w As Integer = 0
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                For r As Integer = 0 To _rows.Count - 1
                    Dim text As String = GetDataDisplay(r, col)
                    If text.Length > 0 Then w = Math.Max(w, CInt(Math.Ceiling(g.MeasureString(text, CellStyleAt(r, col).Font).Width)) + 6)
                Next
            End Using
            EnsureLayout()
            If w > 0 Then _cols(col).WidthValue = Math.Min(w, Math.Max(_dataWidth, 1))
            Changed()
        End Sub
#End Region

#Region "Friends of rows, nodes and styles"
        ''' <summary>Something shown changed: lay out again and repaint.</summary>
        Friend Sub Changed()
            _layoutDirty = True
            Invalidate()
        End Sub

        ''' <summary>After rows are removed the current row stays at its index, or the last row, or none.</summary>
        Friend Sub ClampSelection()
            If _row >= _rows.Count Then _row = _rows.Count - 1
            If _row < _rows.Fixed Then _row = -1
        End Sub

        Friend Sub OnAfterCollapse(ByVal e As RowColEventArgs)
            RaiseEvent AfterCollapse(Me, e)
        End Sub

        Friend Sub PaintBackground(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal style As CellStyle)
            Using b As New SolidBrush(style.BackColor)
                g.FillRectangle(b, bounds)
            End Using
        End Sub

        Friend Sub PaintBorder(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal style As CellStyle)
            If style.Border.Style = BorderStyleEnum.None Then Return
            ' The border is always a one-pixel line on the right and bottom edges in a fixed
            ' system color in this stub, unlike C1FlexGrid, which takes the border's color, width
            ' and direction from the style.
            Using p As New Pen(SystemColors.ControlDark)
                g.DrawLine(p, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1)
                g.DrawLine(p, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1)
            End Using
        End Sub
#End Region

#Region "Layout"
        Private ReadOnly Property TopIndex() As Integer
            Get
                Return If(_vNeeded, _vBar.Value, 0)
            End Get
        End Property

        Private ReadOnly Property LeftOffset() As Integer
            Get
                Return If(_hNeeded, _hBar.Value, 0)
            End Get
        End Property

        Private Function FixedRowsHeight() As Integer
            Dim h As Integer = 0
            For r As Integer = 0 To Math.Min(_rows.Fixed, _rows.Count) - 1
                h += _rows(r).Height
            Next
            Return h
        End Function

        ''' <summary>Column widths as drawn: hidden columns 0, the last visible one stretched when ExtendLastCol.</summary>
        Private Function ColumnWidths(Optional ByVal extend As Boolean = True) As Integer()
            Dim widths(_cols.Count - 1) As Integer
            Dim total As Integer = 0
            Dim last As Integer = -1
            For c As Integer = 0 To _cols.Count - 1
                If _cols(c).Visible Then
                    widths(c) = If(_cols(c).WidthValue >= 0, _cols(c).WidthValue, DefaultColumnWidth)
                    total += widths(c)
                    last = c
                End If
            Next
            If extend AndAlso ExtendLastCol AndAlso last >= 0 AndAlso total < _dataWidth Then widths(last) += _dataWidth - total
            Return widths
        End Function

        Private Sub EnsureLayout()
            If Not _layoutDirty Then Return
            _layoutDirty = False

            ' A row is hidden when a collapsed node above it in its branch hides it; levels/hides hold the open branch.
            _shownRows.Clear()
            Dim levels As New List(Of Integer)
            Dim hides As New List(Of Boolean)
            For r As Integer = Math.Max(0, _rows.Fixed) To _rows.Count - 1
                Dim n As Node = _rows(r).Node
                If n IsNot Nothing Then
                    While levels.Count > 0 AndAlso levels(levels.Count - 1) >= n.Level
                        levels.RemoveAt(levels.Count - 1)
                        hides.RemoveAt(hides.Count - 1)
                    End While
                End If
                Dim hidden As Boolean = hides.Count > 0 AndAlso hides(hides.Count - 1)
                If n IsNot Nothing Then
                    levels.Add(n.Level)
                    hides.Add(hidden OrElse n.Collapsed)
                End If
                If Not hidden Then _shownRows.Add(r)
            Next

            ' Scroll bars: vertical by rows, horizontal by pixels.
            Dim fixedHeight As Integer = FixedRowsHeight()
            Dim rowsHeight As Integer = 0
            For Each r As Integer In _shownRows
                rowsHeight += _rows(r).Height
            Next
            Dim colsWidth As Integer = 0
            For Each w As Integer In ColumnWidths(False)
                colsWidth += w
            Next
            _vNeeded = fixedHeight + rowsHeight > ClientSize.Height
            _dataWidth = ClientSize.Width - If(_vNeeded, _vBar.Width, 0)
            _hNeeded = colsWidth > _dataWidth
            _dataHeight = ClientSize.Height - If(_hNeeded, _hBar.Height, 0)
            If Not _vNeeded AndAlso fixedHeight + rowsHeight > _dataHeight Then
                _vNeeded = True
                _dataWidth = ClientSize.Width - _vBar.Width
            End If

            Dim fit As Integer = 0
            Dim used As Integer = 0
            For p As Integer = _shownRows.Count - 1 To 0 Step -1
                used += _rows(_shownRows(p)).Height
                If used > _dataHeight - fixedHeight Then Exit For
                fit += 1
            Next
            fit = Math.Max(1, fit)
            If _vNeeded Then
                _vBar.SetBounds(ClientSize.Width - _vBar.Width, 0, _vBar.Width, _dataHeight)
                _vBar.Maximum = _shownRows.Count - 1
                _vBar.LargeChange = fit
            Else
                _vBar.Value = 0
            End If
            If _hNeeded Then
                _hBar.SetBounds(0, ClientSize.Height - _hBar.Height, _dataWidth, _hBar.Height)
                _hBar.Maximum = colsWidth - 1
                _hBar.LargeChange = Math.Max(1, _dataWidth)
                _hBar.SmallChange = 20
            Else
                _hBar.Value = 0
            End If
            _vBar.Visible = _vNeeded
            _hBar.Visible = _hNeeded
        End Sub

        ''' <summary>Scrolls so that the row is inside the window.</summary>
        Private Sub ShowRow(ByVal row As Integer)
            EnsureLayout()
            Dim p As Integer = _shownRows.IndexOf(row)
            If Not _vNeeded OrElse p < 0 Then Return
            Dim top As Integer = _vBar.Value
            If p < top Then
                top = p
            Else
                Dim room As Integer = _dataHeight - FixedRowsHeight()
                Dim used As Integer = 0
                For i As Integer = top To p
                    used += _rows(_shownRows(i)).Height
                Next
                While used > room AndAlso top < p
                    used -= _rows(_shownRows(top)).Height
                    top += 1
                End While
            End If
            _vBar.Value = Math.Min(top, _vBar.Maximum - _vBar.LargeChange + 1)
        End Sub

        Private Sub ScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        ''' <summary>The row and column at a point, -1 where there is none, and the left edge of that column.</summary>
        Private Sub HitTest(ByVal x As Integer, ByVal y As Integer, ByRef row As Integer, ByRef col As Integer, ByRef cellLeft As Integer)
            EnsureLayout()
            row = -1
            col = -1
            If x < 0 OrElse y < 0 OrElse x >= _dataWidth OrElse y >= _dataHeight Then Return
            Dim top As Integer = 0
            For r As Integer = 0 To Math.Min(_rows.Fixed, _rows.Count) - 1
                If y < top + _rows(r).Height Then
                    row = r
                    Exit For
                End If
                top += _rows(r).Height
            Next
            If row < 0 Then
                For p As Integer = TopIndex To _shownRows.Count - 1
                    Dim h As Integer = _rows(_shownRows(p)).Height
                    If y < top + h Then
                        row = _shownRows(p)
                        Exit For
                    End If
                    top += h
                Next
            End If
            Dim widths() As Integer = ColumnWidths()
            Dim left As Integer = -LeftOffset
            For c As Integer = 0 To widths.Length - 1
                If widths(c) > 0 AndAlso x >= left AndAlso x < left + widths(c) Then
                    col = c
                    cellLeft = left
                    Exit For
                End If
                left += widths(c)
            Next
        End Sub
#End Region

#Region "Painting"
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            EnsureLayout()
            Dim g As Graphics = e.Graphics
            Dim empty As Color = _styles.EmptyArea.BackColor
            Using b As New SolidBrush(If(empty.IsEmpty, BackColor, empty))
                g.FillRectangle(b, ClientRectangle)
            End Using
            Dim widths() As Integer = ColumnWidths()
            Dim y As Integer = 0
            For r As Integer = 0 To Math.Min(_rows.Fixed, _rows.Count) - 1
                PaintRow(g, r, y, widths)
                y += _rows(r).Height
            Next
            g.SetClip(New Rectangle(0, y, _dataWidth, Math.Max(0, _dataHeight - y)))
            For p As Integer = TopIndex To _shownRows.Count - 1
                If y >= _dataHeight Then Exit For
                PaintRow(g, _shownRows(p), y, widths)
                y += _rows(_shownRows(p)).Height
            Next
            g.ResetClip()
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintRow(ByVal g As Graphics, ByVal r As Integer, ByVal y As Integer, ByVal widths() As Integer)
            Dim x As Integer = -LeftOffset
            Dim h As Integer = _rows(r).Height
            For c As Integer = 0 To widths.Length - 1
                If widths(c) > 0 AndAlso x + widths(c) > 0 AndAlso x < _dataWidth Then
                    Dim state As Drawing2D.GraphicsState = g.Save()
                    Dim bounds As New Rectangle(x, y, widths(c), h)
                    g.IntersectClip(bounds)
                    PaintCell(g, r, c, bounds)
                    g.Restore(state)
                End If
                x += widths(c)
            Next
        End Sub

        Private Sub PaintCell(ByVal g As Graphics, ByVal r As Integer, ByVal c As Integer, ByVal bounds As Rectangle)
            Dim style As CellStyle = CellStyleAt(r, c)
            If DrawMode = DrawModeEnum.OwnerDraw Then
                Dim args As New OwnerDrawCellEventArgs(Me, g, r, c, bounds, style)
                RaiseEvent OwnerDrawCell(Me, args)
                If args.Handled Then Return
            End If
            PaintBackground(g, bounds, style)
            PaintContent(g, r, c, bounds, style)
            PaintBorder(g, bounds, style)
        End Sub

        ''' <summary>Draws the tree box and indent, a check box for Boolean columns, or the text.</summary>
        Private Sub PaintContent(ByVal g As Graphics, ByVal r As Integer, ByVal c As Integer, ByVal bounds As Rectangle, ByVal style As CellStyle)
            Dim area As Rectangle = bounds
            Dim n As Node = _rows(r).Node
            If n IsNot Nothing AndAlso c = _tree.Column Then
                Dim indent As Integer = n.Level * TreeIndent
                If HasChildren(r) Then
                    Dim box As New Rectangle(area.X + indent + 3, area.Y + (area.Height - 9) \ 2, 8, 8)
                    Using p As New Pen(_tree.LineColor)
                        g.DrawRectangle(p, box)
                        g.DrawLine(p, box.X + 2, box.Y + 4, box.Right - 2, box.Y + 4)
                        If n.Collapsed Then g.DrawLine(p, box.X + 4, box.Y + 2, box.X + 4, box.Bottom - 2)
                    End Using
                End If
                area = New Rectangle(area.X + indent + TreeIndent, area.Y, Math.Max(0, area.Width - indent - TreeIndent), area.Height)
            End If
            If IsCheckColumn(c) AndAlso r >= _rows.Fixed Then
                Dim box As New Rectangle(area.X + (area.Width - 13) \ 2, area.Y + (area.Height - 13) \ 2, 13, 13)
                ControlPaint.DrawCheckBox(g, box, If(IsTrue(Item(r, c)), ButtonState.Checked, ButtonState.Normal))
                Return
            End If
            Dim text As String = GetDataDisplay(r, c)
            If text.Length = 0 Then Return
            area.Inflate(-2, -1)
            Using fmt As StringFormat = TextFormat(style), b As New SolidBrush(style.ForeColor)
                g.DrawString(text, style.Font, b, area, fmt)
            End Using
        End Sub

        ''' <summary>
        ''' The look of one cell: Normal, then Fixed for fixed cells, or the column's and the row's style and Highlight
        ''' for a selected row; what stays unset comes from the grid. A new object each time.
        ''' </summary>
        Private Function CellStyleAt(ByVal r As Integer, ByVal c As Integer) As CellStyle
            Dim s As New CellStyle(Nothing)
            s.MergeFrom(_styles.Normal)
            If r < _rows.Fixed OrElse c < _cols.Fixed Then
                s.MergeFrom(_styles("Fixed"))
            Else
                If c < _cols.Count Then s.MergeFrom(_cols(c).Style)
                s.MergeFrom(_rows(r).Style)
                If r = _row AndAlso HighLight <> HighLightEnum.Never AndAlso (HighLight <> HighLightEnum.WithFocus OrElse Focused) Then
                    s.MergeFrom(_styles("Highlight"))
                End If
            End If
            If s.Font Is Nothing Then s.Font = Font
            If s.ForeColor.IsEmpty Then s.ForeColor = ForeColor
            If s.BackColor.IsEmpty Then s.BackColor = BackColor
            Return s
        End Function

        Private Shared Function TextFormat(ByVal style As CellStyle) As StringFormat
            Dim fmt As New StringFormat()
            ' Only LeftTop is told apart here; every other alignment is centered vertically, and
            ' the text is always left-aligned. C1FlexGrid honors each TextAlign value, including
            ' center and right alignment.
            fmt.LineAlignment = If(style.TextAlign = TextAlignEnum.LeftTop, StringAlignment.Near, StringAlignment.Center)
            fmt.Trimming = StringTrimming.EllipsisCharacter
            If Not style.WordWrap Then fmt.FormatFlags = StringFormatFlags.NoWrap
            Return fmt
        End Function

        Private Function HasChildren(ByVal r As Integer) As Boolean
            If r + 1 >= _rows.Count OrElse _rows(r + 1).Node Is Nothing Then Return False
            Return _rows(r + 1).Node.Level > _rows(r).Node.Level
        End Function

        Private Function IsCheckColumn(ByVal c As Integer) As Boolean
            Return c >= 0 AndAlso c < _cols.Count AndAlso _cols(c).DataType Is GetType(Boolean)
        End Function

        Private Function IsEditableCheck(ByVal r As Integer, ByVal c As Integer) As Boolean
            Return AllowEditing AndAlso IsCheckColumn(c) AndAlso _cols(c).AllowEditing AndAlso r >= _rows.Fixed AndAlso c >= _cols.Fixed
        End Function

        Private Shared Function IsTrue(ByVal value As Object) As Boolean
            Return TypeOf value Is Boolean AndAlso CBool(value)
        End Function
#End Region

#Region "Mouse and keys"
        ''' <summary>
        ''' BeforeMouseDown comes first, so a handler sees MouseRow/MouseCol and may move the current row. A left press on
        ''' a data row then selects it, opens or closes a node on its box, and ticks a check-box cell.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim cellLeft As Integer
            HitTest(e.X, e.Y, _mouseRow, _mouseCol, cellLeft)
            If CanFocus Then Focus()
            RaiseEvent BeforeMouseDown(Me, New BeforeMouseDownEventArgs(e.Button))
            If e.Button = MouseButtons.Left AndAlso _mouseRow >= 0 AndAlso _mouseRow >= _rows.Fixed Then
                Dim n As Node = _rows(_mouseRow).Node
                If n IsNot Nothing AndAlso _mouseCol = _tree.Column AndAlso HasChildren(_mouseRow) AndAlso
                   e.X >= cellLeft + n.Level * TreeIndent AndAlso e.X < cellLeft + (n.Level + 1) * TreeIndent Then
                    n.Collapsed = Not n.Collapsed
                End If
                Row = _mouseRow
                If _mouseCol >= 0 Then _col = _mouseCol
                If IsEditableCheck(_mouseRow, _mouseCol) Then Item(_mouseRow, _mouseCol) = Not IsTrue(Item(_mouseRow, _mouseCol))
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            Dim cellLeft As Integer
            HitTest(e.X, e.Y, _mouseRow, _mouseCol, cellLeft)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            If _vNeeded Then
                Dim top As Integer = _vBar.Value - Math.Sign(e.Delta) * 3
                _vBar.Value = Math.Max(0, Math.Min(top, _vBar.Maximum - _vBar.LargeChange + 1))
            End If
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Up, Down, Page Up/Down, Home and End move the current row; Left/Right close/open a node; Space ticks.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            EnsureLayout()
            Dim p As Integer = _shownRows.IndexOf(_row)
            Dim move As Boolean = True
            Select Case e.KeyCode
                Case Keys.Up
                    p -= 1
                Case Keys.Down
                    p += 1
                Case Keys.PageUp
                    p -= Math.Max(1, _vBar.LargeChange)
                Case Keys.PageDown
                    p += Math.Max(1, _vBar.LargeChange)
                Case Keys.Home
                    p = 0
                Case Keys.End
                    p = _shownRows.Count - 1
                Case Keys.Left, Keys.Right
                    move = False
                    If _row >= 0 AndAlso _rows(_row).Node IsNot Nothing AndAlso HasChildren(_row) Then
                        _rows(_row).Node.Collapsed = (e.KeyCode = Keys.Left)
                    End If
                Case Keys.Space
                    move = False
                    ' The current column's box, or else the row's first box that can be ticked.
                    Dim c As Integer = _col
                    If Not IsEditableCheck(_row, c) Then c = 0
                    While c < _cols.Count AndAlso Not IsEditableCheck(_row, c)
                        c += 1
                    End While
                    If _row >= 0 AndAlso c < _cols.Count Then Item(_row, c) = Not IsTrue(Item(_row, c))
                Case Else
                    move = False
            End Select
            If move AndAlso _shownRows.Count > 0 Then
                Row = _shownRows(Math.Max(0, Math.Min(_shownRows.Count - 1, p)))
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            _layoutDirty = True
            MyBase.OnResize(e)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            Changed()
            MyBase.OnFontChanged(e)
        End Sub
#End Region

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

End Namespace
