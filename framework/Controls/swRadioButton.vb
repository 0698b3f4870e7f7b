Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Radio button bound to a column through ZDatabaseValue. The buttons of one group share the
    ''' column; each stands for ZSaveValue, or its caption when ZSaveValue is empty. Checking one
    ''' gives every button of the group that value, so the column gets it whichever binding is
    ''' written last.
    ''' </summary>
    Public Class swRadioButton
        Inherits RadioButton

        Public Enum Families As Byte
            Rb_Fam_0 = 0
            RB_Fam_1 = 1
        End Enum

        Private _databaseValue As String

        ''' <summary>
        ''' Raised when ZDatabaseValue changes, so that its data binding sees the change.
        ''' </summary>
        Public Event ZDatabaseValueChanged As EventHandler

        Public Property ZFamily As Families
        Public Property ZCheckedColor As swCheckBox.CheckColorEnum
        Public Property ZColumnName As String
        Public Property ZTableName As String
        Public Property ZIsKey As Boolean
        Public Property ZControlId As Long
        Public Property ZSaveValue As String

        ''' <summary>
        ''' The column value of the group; the button is checked when it is its own value.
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
                Me.Checked = (value <> "" AndAlso value = StoredValue())
                RaiseEvent ZDatabaseValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' The value this button stands for.
        Private Function StoredValue() As String
            If String.IsNullOrEmpty(ZSaveValue) Then
                Return Me.Text
            End If
            Return ZSaveValue
        End Function

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Me.Checked Then
                Dim value As String = StoredValue()
                ZDatabaseValue = value
                If Not String.IsNullOrEmpty(ZColumnName) AndAlso Me.Parent IsNot Nothing Then
                    For Each ctl As Control In Me.Parent.Controls
                        If TypeOf ctl Is swRadioButton AndAlso String.Compare(CType(ctl, swRadioButton).ZColumnName, ZColumnName, True) = 0 Then
                            CType(ctl, swRadioButton).ZDatabaseValue = value
                        End If
                    Next
                End If
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

    End Class

End Namespace
