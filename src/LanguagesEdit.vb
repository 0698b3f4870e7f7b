' Adds or edits one language row: the constructor shows the given id and sets the title,
' LoadComplete defaults new rows to Active, GetNewKey fills both key columns, and SaveComplete
' raises Populate after a save.
Imports melralin.solutions.globals

Partial Public Class LanguagesEdit

    Public Event Populate()
    Dim bFilledEmployees As Boolean = False
    Dim EmployeeId As New ArrayList

    Public Sub New(ByVal LanguageId As Integer)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        txtLanguageId.Text = LanguageId

        ' An id of 0 opens the form to add a language; any other id edits one.
        If LanguageId = 0 Then
            Me.Text = "Add New Language"
        Else
            Me.Text = "Edit Existing Language"
        End If

        cmbStatus.LoadComboBox()

    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        If bnew Then
            cmbStatus.Text = "Active"
        End If
    End Function

    Public Overrides Function GetNewKey() As Boolean

        ' Each key is written to the current bound row, from swglobals.GetKey for that column.
        BindingContext(myDataset, ZTableName).Current.Item("language_id") = swglobals.GetKey(ZTableName, "language_id")
        BindingContext(myDataset, ZTableName).Current.Item("sequence_no") = swglobals.GetKey(ZTableName, "sequence_no")

        Return True

    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function
End Class
