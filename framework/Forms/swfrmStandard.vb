Namespace Melralin.Solutions.swfrmStandard

    ''' <summary>
    ''' Base of the list and utility screens: a button panel down the left side with Close, the
    ''' screen's DataSet and table name, and LoadComplete once the screen is built.
    ''' </summary>
    Public Class swfrmStandard
        Inherits System.Windows.Forms.Form

        ' Derived designers add their side buttons to this panel.
        Protected pnlStandard As System.Windows.Forms.Panel
        Protected WithEvents swButtonClose As Melralin.Solutions.swWindowControls.swButtonGeneric
        Protected myDataset As System.Data.DataSet

        ''' <summary>
        ''' Set when the screen writes its data itself: the base then loads, binds and writes no
        ''' row.
        ''' </summary>
        Public bManualSave As Boolean

        Public Sub New()
            MyBase.New()
            pnlStandard = New System.Windows.Forms.Panel
            swButtonClose = New Melralin.Solutions.swWindowControls.swButtonGeneric
            myDataset = New System.Data.DataSet
            pnlStandard.SuspendLayout()
            Me.SuspendLayout()
            ' The screens were laid out in this font: their AutoScaleBaseSize of 7 x 17 is its size.
            Me.Font = New Font("Microsoft Sans Serif", 9.75!)
            pnlStandard.Name = "pnlStandard"
            pnlStandard.Dock = DockStyle.Left
            pnlStandard.Width = 80
            swButtonClose.Name = "swButtonClose"
            swButtonClose.Text = "Close"
            swButtonClose.Location = New Point(8, 8)
            swButtonClose.Size = New Size(64, 77)
            pnlStandard.Controls.Add(swButtonClose)
            Me.Controls.Add(pnlStandard)
            ' Esc closes the screen as Close does.
            Me.CancelButton = swButtonClose
            pnlStandard.ResumeLayout(False)
            Me.ResumeLayout(False)
        End Sub

        ''' <summary>
        ''' The table the screen edits. It is read when the screen loads and saves, so constructors
        ''' and LoadComplete may still change it.
        ''' </summary>
        Public Property ZTableName As String

        ''' <summary>
        ''' Called once when the screen has loaded, before the Load event. bNew tells an edit
        ''' screen that it opened a new record. The return value is not used.
        ''' </summary>
        Public Overridable Function LoadComplete(ByVal bNew As Boolean) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Called after the screen's data has been saved. The return value is not used.
        ''' </summary>
        Public Overridable Function SaveComplete() As Boolean
            Return True
        End Function

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If Not DesignMode Then
                LoadScreenData()
            End If
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>
        ''' List screens fill themselves in LoadComplete; edit screens load their row first.
        ''' </summary>
        Protected Overridable Sub LoadScreenData()
            LoadComplete(False)
        End Sub

        Private Sub swButtonClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles swButtonClose.Click
            Me.Close()
        End Sub

    End Class

End Namespace
