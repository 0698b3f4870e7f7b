Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' List of records on the list screens.
    ''' </summary>
    Public Class swListView
        Inherits ListView

        ''' <summary>
        ''' Set on lists whose screen offers a Delete entry in ZMyContextMenu.
        ''' </summary>
        Public Property ZAllowDelete As Boolean

        ''' <summary>
        ''' The list's context menu, created when first asked for.
        ''' </summary>
        Public ReadOnly Property ZMyContextMenu As ContextMenu
            Get
                If Me.ContextMenu Is Nothing Then
                    Me.ContextMenu = New ContextMenu
                End If
                Return Me.ContextMenu
            End Get
        End Property

        ''' <summary>
        ''' Adds the item itself, so the caller can still style it afterwards.
        ''' </summary>
        Public Sub AddRow(ByVal item As ListViewItem)
            Me.Items.Add(item)
        End Sub

    End Class

End Namespace
