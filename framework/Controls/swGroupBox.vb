Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Group box of the screens.
    ''' </summary>
    Public Class swGroupBox
        Inherits GroupBox

    End Class

End Namespace
