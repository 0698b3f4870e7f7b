''' -----------------------------------------------------------------------------
''' <summary>
''' 	Duress Losses 
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class DuressLevelsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    ''' <summary>
    ''' Raised from SaveComplete with a NodeData whose LevelId is the saved row's
    ''' duress_loss_item_id, so a parent form can react to the save.
    ''' </summary>
    Public Event Populate(ByVal nNode As melralin.solutions.globals.swglobals.NodeData)

    Public Sub New(ByVal pnTypeId As Integer, ByVal psTypeDesc As String, ByVal pnLevelId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call
        cmbStatus.LoadComboBox()
        ' Only exactly zero counts as adding for the title, while the focus choice below treats
        ' anything not above zero as adding.
        If pnLevelId = 0 Then
            Me.Text = "Add New Level"
        Else
            Me.Text = "Edit Existing Level "
        End If
        ' The type description and both ids are shown as text, with the ids converted by CStr.
        txtDuressLevelDescription.Text = psTypeDesc
        txtTypeId.Text = CStr(pnTypeId)
        txtItemId.Text = CStr(pnLevelId)
        If pnLevelId > 0 Then
            '--- editing existing
        Else
            '--- adding new
            txtDescription.Select()
        End If
    End Sub

#Region " RDE "

    Public Overloads Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        If bnew = True Then
            ' Only new records get the default status of Active.
            cmbStatus.Text = "Active"
        End If
    End Function
    '
    ' Sets the next available itemId and sequenceNo
    Public Overloads Overrides Function GetNewKey() As Boolean
        ' Both key columns are written into the current row of the ZTableName binding, each taking
        ' its own value from GetKey.
        Me.BindingContext(myDataset, ZTableName).Current("duress_loss_item_id") = melralin.solutions.globals.swglobals.GetKey(ZTableName, "duress_loss_item_id")
        Me.BindingContext(myDataset, ZTableName).Current("sequence_no") = melralin.solutions.globals.swglobals.GetKey(ZTableName, "sequence_no")
        Return True
    End Function
    Public Overloads Overrides Function SaveBegin() As Boolean
        Return True
    End Function
    Public Overloads Overrides Function SaveComplete() As Boolean

        ' The id is read from the same bound current row that GetNewKey fills.
        Dim oNode As New melralin.solutions.globals.swglobals.NodeData
        '--- Raise the event so any parent forms can manage it 
        oNode.LevelId = Me.BindingContext(myDataset, ZTableName).Current("duress_loss_item_id")
        RaiseEvent Populate(oNode)
    End Function
    Public Overloads Overrides Function ValidateForm() As Boolean
        ' In VB an empty string equals Nothing, so a blank box also triggers the message.
        If Me.txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If
        Return True
    End Function

#End Region

End Class
