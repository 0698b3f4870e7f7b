' Edits one screen_part row as a note type, or adds one when it is given id -1. The constructor
' sets the title from the mode and stores the id. The overrides give a new key, default the status
' to Active, check Description and raise Populate after a save so that a listening list reloads.
Imports Melralin.Solutions.swWindowControls
Public Class NoteTypeEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Public Event Populate()

    Public Sub New(ByVal pnScreenPartId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        If pnScreenPartId = -1 Then
            Me.Text = "Add New Note Type"
        Else
            Me.Text = "Edit Existing Note Type "
        End If
        Me.cmbStatus.LoadComboBox()
        Me.txtScreenPartId.Text = pnScreenPartId.ToString()
    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        ' New records default to Active once the status list is loaded and bound.
        If bnew Then
            Me.cmbStatus.Text = "Active"
        End If
        Return True
    End Function

    Public Overrides Function GetNewKey() As Boolean
        ' GetKey gives the id, which is written into the current bound row of ZTableName.
        Me.BindingContext.Item(Me.myDataset, ZTableName).Current("screen_part_id") = melralin.solutions.globals.swglobals.GetKey(ZTableName, "screen_part_id")
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        ' NoteType subscribes to this event to refresh its list.
        RaiseEvent Populate()
        Return False
    End Function

    Public Overrides Function ValidateForm() As Boolean
        ' Only Description is checked. The message goes through AddErrorMessage while the function
        ' still returns True.
        If Me.txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If
        Return True
    End Function
End Class
