Public Class FunctionalItemsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave
    ''' <summary>
    ''' Carries the saved item's level, sub-level and item ids.
    ''' </summary>
    Public Event Populate(ByVal nNode As melralin.solutions.globals.swglobals.NodeData)

    Public Sub New(ByVal pnFunctionalLevelId As Integer, ByVal psFunctionalLevelDesc As String, ByVal pnFunctionalSubLevelId As Integer, ByVal psFunctionalSubLevelDesc As String, ByVal pnFunctionalItemId As Integer)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The status list must be loaded before LoadComplete sets "Active", because a DropDownList
        ' combo only shows text that matches an item.
        Me.cmbStatus.LoadComboBox()

        If pnFunctionalItemId = 0 Then
            Me.Text = "Add New Functional Item"
        Else
            Me.Text = "Edit Existing Functional Item"
        End If

        Me.txtFunctionalLevelDescription.Text = psFunctionalLevelDesc
        ' Hidden key boxes bind the new item to the chosen level and sub-level.
        Me.txtFunctionalLevelId.Text = pnFunctionalLevelId.ToString
        Me.txtFunctionalSubLevelId.Text = pnFunctionalSubLevelId.ToString
        Me.txtFunctionSubLevelDescription.Text = psFunctionalSubLevelDesc

        ' An item id of zero or less means a new item, so focus goes to the description.
        Me.txtFunctionalItemId.Text = pnFunctionalItemId.ToString
        If pnFunctionalItemId <= 0 Then Me.txtDescription.Select()

    End Sub

    ''' <summary>
    ''' Method executed in the Load Complete event.
    ''' Sets the default status for a new record.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        If bnew Then
            Me.cmbStatus.Text = "Active"
        End If

    End Function

    ''' <summary>
    ''' Suggests a record ID for a new record.  If you do not want this function executed for a screen,
    ''' add code to this function which returns 1 (successful).
    ''' Default processing is to use the key increment table to suggest an id.
    ''' </summary>
    ''' <returns>0-unsuccessful, 1-successful</returns>
    ''' <remarks>If this function is not overridden in a page class, it will call swglobals.GetKey for the
    ''' table which initiated the edit.</remarks>
    Public Overrides Function GetNewKey() As Boolean

        ' Both keys come from separate GetKey calls on this form's table and are written to the
        ' current bound row, not to the hidden text boxes.
        Me.BindingContext(Me.myDataset, Me.ZTableName).Current.Item("functional_item_id") = Melralin.Solutions.Globals.swglobals.GetKey(Me.ZTableName, "functional_item_id")
        Me.BindingContext(Me.myDataset, Me.ZTableName).Current.Item("sequence_no") = Melralin.Solutions.Globals.swglobals.GetKey(Me.ZTableName, "sequence_no")

        Return True

    End Function

    ''' <summary>
    ''' Function executed from the save event before any record has been saved.
    ''' To be overridden in each page class if necessary.
    ''' </summary>
    ''' <returns>True if successful, False if not.  Returning False aborts the saving process.</returns>
    ''' <remarks>Default processing is just to  return True.</remarks>

    Public Overrides Function SaveBegin() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Function executed from the save event after all records have been saved.
    ''' </summary>
    ''' <returns>True if successful, False if not.</returns>

    Public Overrides Function SaveComplete() As Boolean
        Dim laReturnValue As Boolean
        Dim lNodeData As New Melralin.Solutions.Globals.swglobals.NodeData
        ' The ids are read back from the bound row after saving, so the caller gets the keys as
        ' stored, including any assigned by GetNewKey.
        lNodeData.LevelId = Me.BindingContext(Me.myDataset, Me.ZTableName).Current.Item("functional_level_id")
        lNodeData.SubLevelId = Me.BindingContext(Me.myDataset, Me.ZTableName).Current.Item("functional_sub_level_id")
        lNodeData.ItemLevelId = Me.BindingContext(Me.myDataset, Me.ZTableName).Current.Item("functional_item_id")
        ' Raised only after all records are saved, so the listener can refresh its tree at this
        ' item.
        RaiseEvent Populate(lNodeData)
        Return laReturnValue
    End Function

    ''' <summary>
    ''' Function to validate the form.
    ''' To be overridden for each screen.
    ''' </summary>
    ''' <returns>True if there is no problems with validation, False if there is.</returns>
    ''' <remarks>Use AddErrorMessage function to add any error message to the 
    ''' list which will be displayed if any message is returned.
    ''' The Default processing is just to return True.</remarks>
    Public Overrides Function ValidateForm() As Boolean

        ' An empty description adds a message to the error list.
        If Me.txtDescription.Text = Nothing Then Me.AddErrorMessage("Please enter a value for the Description field.")

        Return True

    End Function
End Class
