' Edits one label option record. The constructor picks add or edit mode from the id, new rows get
' their keys from GetKey, checks gather error messages, and each save raises Populate.
#Region " Imports "
Imports melralin.solutions.globals
#End Region

Partial Public Class LabelOptionsEdit

#Region " Event Delegates "
	''' <summary>
	''' Raised from SaveComplete once a save finishes, so listeners can reload.
	''' </summary>
	Public Event Populate()
#End Region

#Region " Class Level Variables "
	Dim bLoadComplete As Boolean
#End Region

#Region " Windows Form Designer generated code "

	''' <summary>
	''' An id of 0 means adding a new label; any other id edits that record.
	''' </summary>
	Public Sub New(ByVal pnLabelOptionId As Integer)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		If pnLabelOptionId = 0 Then
			Me.Text = "Add New Label"
		Else
			Me.Text = "Edit Existing Label "
		End If

		Me.txtLabelOptionId.Text = pnLabelOptionId.ToString
		Me.cmbLabel.LoadComboBox()

	End Sub

#End Region


	Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
		If bnew Then
			txtDescription.Focus()

		End If

		bLoadComplete = True

	End Function

	Public Overrides Function GetNewKey() As Boolean

		Me.BindingContext(myDataset, Me.ZTableName).Current("label_option_id") = swglobals.GetKey(Me.ZTableName, "label_option_id")
		' seq_no is one past what GetKey returns for that column, so 7 gives 8.
		Me.BindingContext(myDataset, Me.ZTableName).Current("seq_no") = swglobals.GetKey(Me.ZTableName, "seq_no") + 1

		Return True

	End Function

	Public Overrides Function SaveComplete() As Boolean
		RaiseEvent Populate()

	End Function

	Public Overrides Function ValidateForm() As Boolean

		' Each failing check adds its own message, so both problems can be reported together.
		If Me.txtDescription.Text = Nothing Then
			AddErrorMessage("Please enter a value for the Description field.")
		End If
		If Me.cmbLabel.Text = "" Then
			AddErrorMessage("Please select a value for label type field.")

		End If


		Return True

	End Function
End Class
