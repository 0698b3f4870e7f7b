' Edits one assessment area: the constructor copies the name and ids into the form's text boxes
' and chooses the table by origin, and once the inherited save finishes, SaveComplete raises
' Populate so a listening container can reload.
Imports melralin.solutions.swWindowControls.swTextBox
Partial Public Class DailyLivingEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave
    ' Delegates for container communication 
    Public Delegate Sub PopulateEventHandler()
    Public Event Populate As PopulateEventHandler

    Public Sub New(ByVal pnDlaId As Integer, ByVal Name As String, _
                    ByVal Origin As Integer, _
                    ByVal LanguageId As Integer, _
                    ByVal LanguageDescription As String, _
                    ByVal pnScreenId As Integer)

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        Me.Text = "Edit Assessment Area"

        ' An empty description leaves the title bare; "French" gives "Edit Assessment Area -
        ' French".
        If LanguageDescription <> "" Then
            Me.Text = Me.Text & " - " & LanguageDescription
        End If
        Me.txtArea.Text = Name
        Me.txtLanguageId.Text = LanguageId.ToString
        Me.txtDlaId.Text = pnDlaId.ToString
        Me.txtScreenId.Text = pnScreenId.ToString
        'determine table source for edit, based on origin of dialog call
        If Origin = 2 Or Origin = 3 Then
            ' Only origins 2 and 3 switch tables; any other origin keeps the table name the base
            ' form already holds.
            Me.ZTableName = "daily_living_text2"
        End If
    End Sub

    Public Overrides Function GetNewKey() As Boolean
        ' Reports success without creating any key here.
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function
End Class
