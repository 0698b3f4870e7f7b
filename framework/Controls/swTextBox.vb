Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Text box the edit screens bind to a column through ZColumnName. On entering it, it becomes
    ''' the text box last in focus, where the phrase screens insert their placeholders.
    ''' </summary>
    Public Class swTextBox
        Inherits TextBox

        ''' <summary>
        ''' Validation settings the designers store. The screens check their fields themselves in
        ''' ValidateForm, so these settings check nothing.
        ''' </summary>
        Public Enum ValidationModes
            None = 0
            NoValidation
            No_Validation
            vm_None
            swManual
            StandardResponder
            Custom
            [Char]
            [Integer]
            DateMDY
            Empty_Disallowed
        End Enum

        Public Enum RegularExpressionModes
            None = 0
            NotSet
            Undefined
            [Default]
            DefaultMode
            Normal
            No_Validation
            None_Required
            re_None
            Comments
            alpha_only
        End Enum

        Public Property ZColumnName As String
        Public Property ZTableName As String
        Public Property ZIsKey As Boolean
        Public Property ZControlId As Long
        Public Property ZDataType As String
        Public Property ZNotesMiscKey As Boolean
        Public Property ZScreenPartId As Long
        Public Property EnableSpellChecking As Boolean

        Public Property Z_Val_FieldReference As Control
        Public Property Z_Val_MaskEdit As String
        Public Property Z_Val_RegExPattern As RegularExpressionModes
        Public Property Z_Val_Required As Boolean
        Public Property Z_Val_ShowErrorIcon As Boolean
        Public Property Z_Val_ValidText As String
        Public Property Z_Val_ValidationMode As ValidationModes

        ' It stays the last control after it loses the focus, so a phrase button can still insert
        ' into it.
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            Melralin.Solutions.globals.swglobals.gLastControl = Me
            MyBase.OnEnter(e)
        End Sub

    End Class

End Namespace
