Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Tab control that draws its own captions; with bColorTabs the captions of the pages that
    ''' CheckPagesForValues found holding values are drawn in blue.
    ''' </summary>
    Public Class swTabControl
        Inherits TabControl

        Private ReadOnly _pagesWithValues As New List(Of TabPage)

        Public Property bColorTabs As Boolean

        ''' <summary>
        ''' Shows every page, and every page of tab controls inside them, once and then returns to
        ''' the first page, so that the controls on all pages are created and bound.
        ''' </summary>
        Public Sub PassOverTabPages()
            PassOver(Me)
        End Sub

        Private Shared Sub PassOver(ByVal tabs As TabControl)
            For index As Integer = 0 To tabs.TabCount - 1
                tabs.SelectedIndex = index
                PassOverNested(tabs.TabPages(index))
            Next
            If tabs.TabCount > 0 Then
                tabs.SelectedIndex = 0
            End If
        End Sub

        Private Shared Sub PassOverNested(ByVal parent As Control)
            For Each ctl As Control In parent.Controls
                If TypeOf ctl Is TabControl Then
                    PassOver(ctl)
                Else
                    PassOverNested(ctl)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Notes which pages hold a filled text box or a checked box, for the caption colours.
        ''' </summary>
        Public Sub CheckPagesForValues()
            _pagesWithValues.Clear()
            For Each page As TabPage In Me.TabPages
                If HasValues(page) Then
                    _pagesWithValues.Add(page)
                End If
            Next
            Me.Invalidate()
        End Sub

        Private Shared Function HasValues(ByVal parent As Control) As Boolean
            For Each ctl As Control In parent.Controls
                If TypeOf ctl Is TextBoxBase Then
                    If ctl.Text <> "" Then Return True
                ElseIf TypeOf ctl Is CheckBox Then
                    If CType(ctl, CheckBox).Checked Then Return True
                ElseIf TypeOf ctl Is RadioButton Then
                    If CType(ctl, RadioButton).Checked Then Return True
                ElseIf HasValues(ctl) Then
                    Return True
                End If
            Next
            Return False
        End Function

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            If e.Index >= 0 AndAlso e.Index < Me.TabCount Then
                Dim page As TabPage = Me.TabPages(e.Index)
                Dim color As System.Drawing.Color = Me.ForeColor
                If bColorTabs AndAlso _pagesWithValues.Contains(page) Then
                    color = System.Drawing.Color.Blue
                End If
                e.Graphics.FillRectangle(SystemBrushes.Control, e.Bounds)
                TextRenderer.DrawText(e.Graphics, page.Text, Me.Font, e.Bounds, color, _
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
            MyBase.OnDrawItem(e)
        End Sub

    End Class

End Namespace
