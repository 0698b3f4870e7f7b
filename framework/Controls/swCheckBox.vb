Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Check box bound to a column through ZDatabaseValue: it is checked when the column holds
    ''' ZSaveValue, and checking it stores ZSaveValue; unchecked is stored as an empty string.
    ''' </summary>
    Public Class swCheckBox
        Inherits CheckBox

        Public Enum CheckColorEnum As Byte
            y_n = 0
        End Enum

        Public Enum CheckedColors As Byte
            Green = 0
        End Enum

        Private _databaseValue As String

        ''' <summary>
        ''' Raised when ZDatabaseValue changes, so that its data binding sees the change.
        ''' </summary>
        Public Event ZDatabaseValueChanged As EventHandler

        Public Property ZCheckedColor As CheckColorEnum
        Public Property ZColumnName As String
        Public Property ZTableName As String
        Public Property ZIsKey As Boolean
        Public Property ZControlId As Long
        Public Property ZSaveValue As String

        ''' <summary>
        ''' The column value: ZSaveValue when checked, "" when not.
        ''' </summary>
        Public Property ZDatabaseValue As String
            Get
                Return _databaseValue
            End Get
            Set(ByVal value As String)
                If value = _databaseValue Then
                    Return
                End If
                _databaseValue = value
                Me.Checked = (value <> "" AndAlso value = ZSaveValue)
                RaiseEvent ZDatabaseValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            ZDatabaseValue = If(Me.Checked, ZSaveValue, "")
            MyBase.OnCheckedChanged(e)
        End Sub

    End Class

    ''' <summary>
    ''' The check boxes of a custom screen, shown as toggle buttons. They behave as swCheckBox.
    ''' </summary>
    Public Class swCheckBoxCustom
        Inherits swCheckBox

    End Class

End Namespace
