' Form for adding or editing one functional level, filling in the overridable hooks of its
' save-form base class. An id of zero means a new record and sets the add title. After a save, the
' current row's functional_level_id is passed to Populate subscribers.
Imports melralin.solutions.globals

Public Class FunctionalLevelsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Public Delegate Sub PopulateEventHandler(ByVal nNode As swglobals.NodeData)
    Public Event Populate As PopulateEventHandler


    Public Sub New(ByVal pnFunctionalLevelId As Integer)
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        cmbStatus.LoadComboBox()

        ' Negative ids get the edit title, but the check below still focuses the description box
        ' for them, as for zero.
        If pnFunctionalLevelId = 0 Then
            Me.Text = "Add New Functional Level"
        Else
            Me.Text = "Edit Existing Functional Level "
        End If

        txtFunctionalLevelId.Text = pnFunctionalLevelId.ToString
        If pnFunctionalLevelId <= 0 Then
            txtDescription.Select()
        End If

    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        If bnew Then
            ' The status box defaults to Active only for a new record.
            cmbStatus.Text = "Active"
        End If
    End Function

    Public Overrides Function GetNewKey() As Boolean
        Me.BindingContext(myDataset, Me.ZTableName).Current("functional_level_id") = swglobals.GetKey(Me.ZTableName, "functional_level_id")
        Me.BindingContext(myDataset, Me.ZTableName).Current("sequence_no") = swglobals.GetKey(Me.ZTableName, "sequence_no")

        Return True
    End Function

    Public Overrides Function SaveBegin() As Boolean
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        Dim ourNode As New swglobals.NodeData
        With Me.BindingContext(myDataset, Me.ZTableName).Current
            ' Only LevelId is set on the node that subscribers receive.
            ourNode.LevelId = CInt(!functional_level_id)
        End With

        RaiseEvent Populate(ourNode)

    End Function

    Public Overrides Function ValidateForm() As Boolean

        ' In Visual Basic an empty string equals Nothing, so a blank description adds the message.
        If Me.txtDescription.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the Description field.")
        End If

        ' The result is True whether or not a message was added.
        Return True
    End Function

End Class
