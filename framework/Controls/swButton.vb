Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Push button placed on the screens' forms.
    ''' </summary>
    Public Class swButton
        Inherits Button

        Public Property ZControlId As Long

        ' A button grows as high as its caption, which Mono does not draw in a button too low for it.
        Public Sub New()
            AutoSize = True
        End Sub

        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Return New Size(Width, Math.Max(Height, MyBase.GetPreferredSize(proposedSize).Height))
        End Function

    End Class

    ''' <summary>
    ''' Side-panel button of the list and edit screens (New, Edit, Close, Save...).
    ''' </summary>
    Public Class swButtonGeneric
        Inherits Button

        Public Property ZControlId As Long

        Public Sub New()
            AutoSize = True
        End Sub

        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Return New Size(Width, Math.Max(Height, MyBase.GetPreferredSize(proposedSize).Height))
        End Function

        ' The side-panel buttons whose designers set no Size are 64 square, like those that do.
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(64, 64)
            End Get
        End Property

    End Class

End Namespace
