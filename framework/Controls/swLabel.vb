Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Caption label of the screens.
    ''' </summary>
    Public Class swLabel
        Inherits Label

        Public Property ZControlId As Long

    End Class

End Namespace
