' Edits one functional sub level record on a standard save form, supplying overrides for its load,
' key, save and validation steps. The constructor shows the parent level description and id and
' the sub level id, where zero means a new record. A new record gets its id and sequence number
' from GetKey and a default status of Active. After a save, SaveComplete raises Populate with the
' saved level and sub level ids for any listener.
Imports Melralin.Solutions.globals.swglobals

Public Class FunctionalSubLevelsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal pnFunctionalLevelId As Integer, ByVal psFunctionalLevelDesc As String, ByVal pnFunctionalSubLevelId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        cmbStatus.LoadComboBox()

        ' Zero marks add mode; any other value, negatives included, gets the edit title.
        If pnFunctionalSubLevelId = 0 Then
            Me.Text = "Add New Functional Sub Level"
        Else
            Me.Text = "Edit Existing Functional Sub Level "
        End If
        txtFunctionalLevelDescription.Text = psFunctionalLevelDesc
        txtFunctionalLevelId.Text = pnFunctionalLevelId.ToString
        txtFunctionalSubLevelId.Text = pnFunctionalSubLevelId.ToString

        ' The positive branch is empty, so focus moves to the description only when the id is not
        ' positive.
        If pnFunctionalSubLevelId > 0 Then

        Else
            txtDescription.Select()
        End If
    End Sub

#End Region

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        If bnew Then
            cmbStatus.Text = "Active"
        End If
    End Function

    Public Overrides Function GetNewKey() As Boolean
        Me.BindingContext(Me.myDataset, Me.ZTableName).Current("functional_sub_level_id") = GetKey(Me.ZTableName, "functional_sub_level_id")
        Me.BindingContext(Me.myDataset, Me.ZTableName).Current("sequence_no") = GetKey(Me.ZTableName, "sequence_no")
        Return True
    End Function

    Public Overrides Function SaveBegin() As Boolean
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        Dim NodeDataInfo As New NodeData
        NodeDataInfo.LevelId = CInt(Me.BindingContext(Me.myDataset, Me.ZTableName).Current("functional_level_id"))
        NodeDataInfo.SubLevelId = CInt(Me.BindingContext(Me.myDataset, Me.ZTableName).Current("functional_sub_level_id"))
        RaiseEvent Populate(NodeDataInfo)
    End Function

    Public Overrides Function ValidateForm() As Boolean
        ' With =, Nothing also matches an empty string, so a blank description adds an error
        ' message, yet the function still returns True.
        If txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If
        Return True
    End Function

    Event Populate(ByVal nNode As NodeData)
End Class
