Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' One button of a custom screen. It only holds the button's settings; the screen copies
    ''' MyButtonText and MyColor into Text and BackColor itself.
    ''' </summary>
    Public Class swButtonCustom
        Inherits Button

        ''' <summary>
        ''' The button's id on its screen, set by the designer.
        ''' </summary>
        Public Property ZButtonId As Integer

        ''' <summary>
        ''' The same id as ZButtonId, under the name the screen code reads.
        ''' </summary>
        Public ReadOnly Property MyButtonId As Integer
            Get
                Return ZButtonId
            End Get
        End Property

        Public Property MyButtonText As String
        Public Property MyPhrase As String
        Public Property MyCategory As String
        Public Property MyColor As System.Drawing.Color
        Public Property MyAllowPhraseEdit As Boolean

    End Class

End Namespace
