' Edits one medication record, where an id of zero means a new one; the overrides default the
' status to Active, assign a new key, require a medication and a status, and raise PopulateGrid
' after saving.
Imports melralin.solutions.globals

Partial Class MedicationEdit

#Region " eventhandler declarations - events that other class can consume "

    ''' <summary>
    ''' Raised only from SaveComplete, so that a listening form can refresh its grid.
    ''' </summary>
    Public Event PopulateGrid()

#End Region

  Public Sub New(ByVal pnMedicationId As Integer)
    MyBase.New()

    'This call is required by the Windows Form Designer.
    Me.InitializeComponent()
    Me.cmbStatus.LoadComboBox()

    If pnMedicationId = 0 Then
      Me.Text = "Add New Medication"
    Else
      Me.Text = "Edit Existing Medication "
    End If
    Me.txtMedicationId.Text = pnMedicationId.ToString

    'Add any initialization after the InitializeComponent() call
  End Sub

  Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
     If bnew Then
      Me.cmbStatus.Text = "Active"
    End If
  End Function

  Public Overrides Function GetNewKey() As Boolean
    ' Writes the key into the medications_id column of the current row in this form's table
    ' binding.
    Me.BindingContext.Item(myDataset, Me.ZTableName).Current("medications_id") = swglobals.GetKey(Me.ZTableName, "medications_id")
    Return True
  End Function

  Public Overrides Function SaveComplete() As Boolean
   RaiseEvent PopulateGrid()
  End Function

  Public Overrides Function ValidateForm() As Boolean
    If Me.txtMedication.Text = Nothing Then
      AddErrorMessage("Please enter a value for the Medication field.")
    End If
    ' Status is checked by its selected value, not by the text shown.
    If Me.cmbStatus.SelectedValue = Nothing Then
      AddErrorMessage("Please enter a value for the Status field.")
    End If
    Return True
  End Function

End Class
