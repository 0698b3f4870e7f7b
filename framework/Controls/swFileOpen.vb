Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Browse button: asks for a file, or a folder when ZFolderOnly, and writes the chosen path
    ''' into MyFieldToUpdate.
    ''' </summary>
    Public Class swFileOpen
        Inherits Button

        Public Property MyFieldToUpdate As TextBox
        Public Property ZFolderOnly As Boolean

        ''' <summary>
        ''' Lists every file type; otherwise the picker offers image files first.
        ''' </summary>
        Public Property AllFiles As Boolean

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim path As String = Nothing
            If ZFolderOnly Then
                Using dialog As New FolderBrowserDialog
                    If MyFieldToUpdate IsNot Nothing Then
                        dialog.SelectedPath = MyFieldToUpdate.Text
                    End If
                    If dialog.ShowDialog(Me.FindForm()) = DialogResult.OK Then
                        path = dialog.SelectedPath
                    End If
                End Using
            Else
                Using dialog As New OpenFileDialog
                    If AllFiles Then
                        dialog.Filter = "All Files (*.*)|*.*"
                    Else
                        dialog.Filter = "Image Files|*.bmp;*.gif;*.jpg;*.jpeg;*.png|All Files (*.*)|*.*"
                    End If
                    If dialog.ShowDialog(Me.FindForm()) = DialogResult.OK Then
                        path = dialog.FileName
                    End If
                End Using
            End If
            If path IsNot Nothing AndAlso MyFieldToUpdate IsNot Nothing Then
                MyFieldToUpdate.Text = path
            End If
        End Sub

    End Class

End Namespace
