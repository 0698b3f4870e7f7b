Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Date picker bound to a date column through Value. While bInitializing is set, value
    ''' changes raise no ValueChanged.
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

        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            If bInitializing Then
                Return
            End If
            MyBase.OnValueChanged(eventargs)
        End Sub

    End Class

End Namespace
