Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Date picker bound to a date column through Value.
    ''' </summary>
    Public Class swDateTimePicker
        Inherits DateTimePicker

        Public Property bInitializing As Boolean
        Public Property bStayFalse As Boolean
        Public Property bSkipValueChangedFormating As Boolean

        Public Property ZColumnName As String
        Public Property ZTableName As String
        Public Property ZIsKey As Boolean
        Public Property ZControlId As Long

    End Class

End Namespace
