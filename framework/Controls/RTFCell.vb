Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Holds RTF text for a grid cell and draws it into the cell without being shown itself. It
    ''' draws the plain text in the box's font and colours.
    ''' </summary>
    Public Class RTFCell
        Inherits RichTextBox

        Public Sub RenderTo(ByVal g As System.Drawing.Graphics, ByVal bounds As System.Drawing.Rectangle)
            Dim flags As TextFormatFlags = TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.NoPrefix
            If Me.WordWrap Then
                flags = flags Or TextFormatFlags.WordBreak
            End If
            Using brush As New SolidBrush(Me.BackColor)
                g.FillRectangle(brush, bounds)
            End Using
            TextRenderer.DrawText(g, Me.Text, Me.Font, bounds, Me.ForeColor, flags)
        End Sub

    End Class

End Namespace
