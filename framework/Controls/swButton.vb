Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Push button placed on the screens' forms.
    ''' </summary>
    Public Class swButton
        Inherits Button

        Public Property ZControlId As Long

    End Class

    ''' <summary>
    ''' Side-panel button of the list and edit screens (New, Edit, Close, Save...).
    ''' </summary>
    Public Class swButtonGeneric
        Inherits Button

        Public Property ZControlId As Long

    End Class

End Namespace
