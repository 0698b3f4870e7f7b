Namespace Melralin.Solutions.swColorPicker

    ''' <summary>
    ''' Drop-down list of the named colours, each shown with a swatch. Color is Color.Empty while
    ''' nothing is chosen.
    ''' </summary>
    Public Class ColorPicker
        Inherits ComboBox

        Public Enum ColorPickerAppearance
            ''' <summary>
            ''' Zero, so a new picker's Appearance reads as winButtonHidden until it is set.
            ''' </summary>
            winButtonHidden = 0
        End Enum

        Public Property Appearance As ColorPickerAppearance

        Public Sub New()
            MyBase.New()
            ' DropDownList lets the user pick only list items, and OwnerDrawFixed hands every
            ' item's drawing to OnDrawItem.
            Me.DropDownStyle = ComboBoxStyle.DropDownList
            Me.DrawMode = DrawMode.OwnerDrawFixed
            ' Lists only the fully opaque colours that are not system colours, so transparent
            ' entries stay out.
            For Each known As KnownColor In [Enum].GetValues(GetType(KnownColor))
                Dim named As System.Drawing.Color = System.Drawing.Color.FromKnownColor(known)
                If Not named.IsSystemColor AndAlso named.A = 255 Then
                    Me.Items.Add(named)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The chosen colour. A colour that is not in the list is added to it.
        ''' </summary>
        Public Property Color As System.Drawing.Color
            Get
                If TypeOf Me.SelectedItem Is System.Drawing.Color Then
                    Return CType(Me.SelectedItem, System.Drawing.Color)
                End If
                ' When nothing is selected, the getter returns Empty.
                Return System.Drawing.Color.Empty
            End Get
            Set(ByVal value As System.Drawing.Color)
                If value.IsEmpty Then
                    Me.SelectedIndex = -1
                    Return
                End If
                For index As Integer = 0 To Me.Items.Count - 1
                    Dim item As System.Drawing.Color = CType(Me.Items(index), System.Drawing.Color)
                    ' Named colours can share an ARGB value, such as Aqua and Cyan, so a named
                    ' value must also match by name. An unnamed value takes the first item with
                    ' the same ARGB.
                    If item.ToArgb = value.ToArgb AndAlso (Not value.IsNamedColor OrElse item.Name = value.Name) Then
                        Me.SelectedIndex = index
                        Return
                    End If
                Next
                ' Items.Add returns the new item's index, so a colour with no match is appended
                ' and selected in one step.
                Me.SelectedIndex = Me.Items.Add(value)
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            ' Index is -1 when there is no item to draw, and then only the background and the
            ' focus rectangle are drawn.
            If e.Index >= 0 Then
                Dim item As System.Drawing.Color = CType(Me.Items(e.Index), System.Drawing.Color)
                Dim swatch As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 24, e.Bounds.Height - 4)
                Using brush As New SolidBrush(item)
                    e.Graphics.FillRectangle(brush, swatch)
                End Using
                e.Graphics.DrawRectangle(Pens.Black, swatch)
                ' The text starts 4 pixels right of the swatch. With bounds 200 wide, the swatch
                ' covers 2 to 26 and the text covers 30 to 200.
                Dim text As New Rectangle(swatch.Right + 4, e.Bounds.Top, e.Bounds.Width - swatch.Width - 6, e.Bounds.Height)
                TextRenderer.DrawText(e.Graphics, item.Name, e.Font, text, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

    End Class

End Namespace

Namespace Melralin.Solutions.savColorPicker

    ''' <summary>
    ''' Colour modes the clinical decision designer gives its check boxes and radio buttons.
    ''' </summary>
    Public Enum ColorDialogModes
        ''' <summary>
        ''' Zero, so an unset ColorDialogModes value reads as BackColor.
        ''' </summary>
        BackColor = 0
    End Enum

End Namespace
