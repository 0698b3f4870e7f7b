''' <summary>
''' Form for adding or editing one area option. The constructor titles the form by whether the
''' option id is zero, copies its ids and labels into text boxes, and loads the option type combo.
''' Its overrides of the base save form do three jobs: assign a new option_id to the current bound
''' row, add error messages for empty fields, and raise Populate after a save.
''' </summary>
Public Class ImageAreaOptionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    ''' <summary>
    ''' Raised from SaveComplete so a subscriber can reload its data after a save.
    ''' </summary>
    Public Event Populate()

    Public Sub New(ByVal pnImageId As Integer, ByVal pnImageAreasId As Integer, ByVal pnOptionId As Integer, ByVal psDiscipline As String, ByVal psImageArea As String)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If pnOptionId = 0 Then
            Me.Text = "Add New Area Option"
        Else
            Me.Text = "Edit Existing Area Option"
        End If

        Me.txtImageId.Text = pnImageId.ToString
        Me.txtImageAreasId.Text = pnImageAreasId.ToString
        Me.txtOptionId.Text = pnOptionId.ToString

        Me.txtDiscipline.Text = psDiscipline
        Me.txtImageArea.Text = psImageArea

        Me.cmbOptionType.LoadComboBox()

    End Sub

    Public Overrides Function GetNewKey() As Boolean
        ' Writes the key straight into the current row of the ZTableName binding, so the record
        ' carries its new option_id.
        Me.BindingContext(myDataset, Me.ZTableName).Current("option_id") = _
            melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "option_id")

        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean

        RaiseEvent Populate()

    End Function

    Public Overrides Function ValidateForm() As Boolean
        ' Empty fields add messages rather than change the return value.
        If Me.txtDescription.Text = "" Then
            Me.AddErrorMessage("Please enter a value for the Option Name field.")
        End If
        If Me.cmbOptionType.Text = "" Then
            Me.AddErrorMessage("Please enter a value for the Option Type field.")
        End If

        Return True

    End Function

    Private Sub cmbOptionType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOptionType.SelectedIndexChanged
        ' The type name is copied only into a blank description, so a name the user typed is kept.
        ' Setting the current row too keeps the bound data matching the text box.
        If Me.txtDescription.Text = "" Then
            Me.txtDescription.Text = Me.cmbOptionType.Text
            Me.BindingContext(myDataset, Me.ZTableName).Current(Me.txtDescription.ZColumnName) = Me.cmbOptionType.Text
        End If
    End Sub

End Class
