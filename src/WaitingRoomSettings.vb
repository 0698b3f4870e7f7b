' Edits the settings of a single waiting-room record on a standard save form and lets the user
' test a custom sound file before saving. The record key is set to 1 both in the id box and in new
' rows. The test button keeps its SoundPlayer in a field so that closing the form can stop and
' release it.
Imports Melralin.Solutions.swWindowControls
Imports System.Media

Public Class WaitingRoomSettings
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave
    Private soundFilePath As String
    Private player As SoundPlayer = Nothing

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' bNew is not declared in this class; when it is False the id box starts at "1".
        If Not bNew Then
            txtWaitingRoomId.Text = "1"
        End If

    End Sub
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        SwFileOpen1.AllFiles = True
        Return True
    End Function
    Public Overrides Function GetNewKey() As Boolean
        ' A new row in the bound table always gets waiting_room_id 1.
        BindingContext.Item(myDataset, ZTableName).Current("waiting_room_id") = 1
        Return True
    End Function


    Private Sub pbTest_Click(sender As Object, e As EventArgs) Handles pbTest.Click
        ' A path of only spaces counts as empty, so nothing is played.
        If (txtCustomSoundFilePath.Text.Trim = "") Then
            MessageBox.Show("No audio file selected to be played.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            soundFilePath = Me.txtCustomSoundFilePath.Text

            Try
                soundFilePath = txtCustomSoundFilePath.Text
                ' SoundPlayer reads only WAV data. Load reads the file here, so a missing one throws
                ' and reaches the catch below; Play then plays it on its own thread.
                player = New SoundPlayer(soundFilePath)
                player.[Stop]()
                player.Load()
                player.Play()

            Catch ex As Exception
                MessageBox.Show("Failed to play test sound clip. Please make sure that the file format is (.wav) ")
                ' This second box shows the full exception text, including the stack trace.
                MessageBox.Show(ex.ToString())
            Finally


            End Try
        End If
    End Sub

    Private Sub WaitingRoomSettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' player stays Nothing until Test has been clicked with a path, so closing without testing
        ' skips this step.
        If (player IsNot Nothing) Then
            player.[Stop]()
            player.Dispose()
            player = Nothing
        End If
    End Sub
End Class
