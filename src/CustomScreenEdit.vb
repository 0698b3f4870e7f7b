' Part of a form for editing one custom screen, built on the standard form base. The constructor
' runs designer setup, keeps the screen id and appends the screen name to the caption. The other
' fields hold mouse-button state, a copied button and its id, a copy/paste context menu and a
' timer, and are declared WithEvents so that Handles clauses can receive their events.
Imports Melralin.Solutions.globals.tables.screenfields
Imports Melralin.Solutions.globals

Partial Public Class CustomScreenEdit : Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    Private _ScreenId As Integer
    Private _IsLeftMouseDown As Boolean
    Private _isRightMouseDown As Boolean
    Private _copyButton As swWindowControls.swButtonCustom
    Private _copyButtonId As Integer
    Friend WithEvents CustomScreenContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tLeftClickHold As System.Windows.Forms.Timer
    Friend WithEvents miPaste As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' ScreenName only changes the caption, while ScreenId is kept in _ScreenId.
    ''' </summary>
    Public Sub New(ByVal ScreenId As Integer, ByVal ScreenName As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _ScreenId = ScreenId
        ' This runs after InitializeComponent, so it extends the caption the designer set; for
        ' example, "Edit" with "Main" becomes "Edit - Main".
        Me.Text = Me.Text & " - " & ScreenName
        bManualSave = True
    End Sub

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Designer components are released only when disposing is true, and the base class always
    ''' disposes afterwards.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SwButtonCustom2 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom3 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom4 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom5 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom6 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom7 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom8 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom9 As Melralin.Solutions.swWindowControls.swButtonCustom
#End Region

End Class
