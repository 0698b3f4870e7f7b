' Adds or edits a duress loss item under a given level by filling in the overridable hooks of a
' standard save form. The constructor shows the level and item context and picks the title from
' the item id. The other hooks default new rows to Active, assign keys, check the description, and
' raise Populate after a save.
Imports Melralin.Solutions.swfrmStandard
Imports C1.Win.C1FlexGrid
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.globals

Public Class DuressItemsEdit
    Inherits swfrmStandardSave.swfrmStandardSave

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal pnLevelId As Integer, ByVal psLevelDesc As String, ByVal psLevelTypeDesc As String, ByVal pnItemId As Integer)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The status list is loaded before LoadComplete can set cmbStatus.Text to "Active".
        cmbStatus.LoadComboBox()

        If pnItemId = 0 Then
            Me.Text = "Add New Item"
        Else
            Me.Text = "Edit Existing Item"
        End If

        Me.txtTypeDescription.Text = psLevelTypeDesc
        Me.txtLevelId.Text = pnLevelId.ToString
        Me.txtLevelDescription.Text = psLevelDesc
        Me.txtItemId.Text = pnItemId.ToString


        ' Only a new item, with an id of zero or less, starts with focus on the description.
        If pnItemId <= 0 Then
            Me.txtDescription.Select()
        End If

    End Sub

#End Region

    Public Event Populate(ByVal nNode As Melralin.Solutions.globals.swglobals.NodeData)

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        If bnew Then
            Me.cmbStatus.Text = "Active"
        End If
    End Function


    Public Overrides Function GetNewKey() As Boolean

        ' Both keys come from swglobals.GetKey and are written into the current bound row.
        Me.BindingContext(myDataset, ZTableName).Current("duress_loss_item_id") = swglobals.GetKey(ZTableName, "duress_loss_item_id")
        Me.BindingContext(myDataset, ZTableName).Current("sequence_no") = swglobals.GetKey(ZTableName, "sequence_no")

        Return True

    End Function

    Public Overrides Function SaveBegin() As Boolean

        Return True

    End Function

    Public Overrides Function SaveComplete() As Boolean

        Dim nNode As New melralin.solutions.globals.swglobals.NodeData

        ' The ids are read back from the current bound row after the save.
        nNode.LevelId = Me.BindingContext(myDataset, ZTableName).Current("duress_loss_level_id")
        nNode.ItemLevelId = Me.BindingContext(myDataset, ZTableName).Current("duress_loss_item_id")
        RaiseEvent Populate(nNode)

    End Function

    Public Overrides Function ValidateForm() As Boolean

        ' An empty description is reported only through AddErrorMessage, since the function still
        ' returns True.
        If Me.txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If

        Return True

    End Function

End Class
