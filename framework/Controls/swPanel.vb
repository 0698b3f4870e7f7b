Namespace Melralin.Solutions.swWindowControls

    Public Enum PanelRules
        None = 0
    End Enum

    ''' <summary>
    ''' Panel of the screens; panels holding a radio group carry a ZPanelType.
    ''' </summary>
    Public Class swPanel
        Inherits Panel

        Public Property ZColumnName As String
        Public Property ZPanelType As PanelRules

    End Class

End Namespace
