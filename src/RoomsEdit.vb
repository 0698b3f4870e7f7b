' Holds the constructor and base-class overrides of a form for adding or editing one room code.
' The constructor sets the caption and the id box, GetNewKey writes a key into room_id,
' SaveComplete raises Populate, and ValidateForm checks required fields.
Imports Melralin.Solutions.swfrmStandard
Imports Melralin.Solutions.swfrmStandardSave
Imports Melralin.Shared
Imports System.Data.SqlClient
Imports Melralin.Solutions.globals
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.database.dbhelper

Partial Class RoomsEdit

    Public Sub New(ByVal pnRoomId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If pnRoomId = 0 Then
            Me.Text = "Add New Room Code"
        Else
            Me.Text = "Edit Existing Room Code "
        End If
        txtRoomId.Text = pnRoomId.ToString
    End Sub

    Public Overrides Function GetNewKey() As Boolean
        'dataset is already updated so can get this.
        Me.BindingContext(myDataset, Me.ZTableName).Current("room_id") = swglobals.GetKey(Me.ZTableName, "room_id")
        Return True
    End Function

    Public Event Populate()
    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function

    Public Overrides Function ValidateForm() As Boolean
        ' VB string comparison with Nothing also matches an empty string, so a blank box counts as
        ' missing.
        If txtCode.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Code field.")
        End If
        If txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If
        Return True
    End Function

End Class
