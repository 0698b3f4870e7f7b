''' <summary>
''' Add-or-edit form for a reaction record that overrides hooks of a standard save form. It defaults
''' the status to Active for new records and writes a generated key into reaction_id. Before saving
''' it reports an error when Description is empty, and after saving it raises Populate.
''' </summary>
Public Class ReactionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave


    Public Sub New(ByVal pnReactionId As Int32)
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        cmbStatus.LoadComboBox()

        ' An id of zero selects add mode; any other value selects edit mode.
        If pnReactionId = 0 Then
            Text = "Add New Reaction"
        Else
            Text = "Edit Existing Reaction "
        End If

        txtReactionId.text = pnReactionId.ToString


    End Sub

#Region " LoadComplete "

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        If bnew Then
            cmbStatus.text = "Active"
        End If
    End Function
#End Region

#Region "GetNewKey "


    Public Overrides Function GetNewKey() As Boolean
        ' Fills reaction_id on the current row of ZTableName in myDataset with a key from GetKey.
        MyBase.BindingContext(Me.myDataset, Me.ZTableName).Current("reaction_id") = melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "reaction_id")

        Return (True)
    End Function

#End Region

#Region " SaveComplete "
    Public Event Populate()

    Public Overrides Function SaveComplete() As Boolean

        ' Raised after each completed save so handlers can refresh their data.
        RaiseEvent Populate()

    End Function
#End Region

#Region "Validate Form "
    Public Overrides Function ValidateForm() As Boolean

        ' An empty description only queues a message through AddErrorMessage; the function itself
        ' returns True.
        If txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If

        Return True
    End Function
#End Region

End Class
