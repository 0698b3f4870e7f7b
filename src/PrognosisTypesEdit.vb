' Edits a single prognosis type, in add mode when the id is 0, through overrides of hooks on its
' base form. GetNewKey assigns a fresh key, and ValidateForm checks the description. SaveComplete
' raises Populate so that the list form that opened this window reloads.
Option Explicit On 
Imports System.Data.SqlClient
Imports Melralin.Solutions.swdbhelper
Imports Melralin.Solutions.globals.swglobals
Imports Melralin.Solutions.swTypes
Imports Melralin.Solutions.swWindowControls


Partial Public Class PrognosisTypesEdit

    Public Sub New(ByVal PrognosisTypeId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Any nonzero id means edit mode, and either way the id is shown in txtPrognosisTypeId.
        If PrognosisTypeId = 0 Then
            Me.Text = "Add New Prognosis Type"
        Else
            Me.Text = "Edit Existing Prognosis Type"
        End If
		txtPrognosisTypeId.Text = PrognosisTypeId.ToString

    End Sub

#Region "Data and Form Processing Methods"


	Private _catType As String

	Public Overrides Function GetNewKey() As Boolean
		' Writes a newly generated key into prognosis_type_id of the current bound row in
		' ZTableName.
		BindingContext(myDataset, ZTableName).Current.item("prognosis_type_id") = GetKey(ZTableName, "prognosis_type_id")
		Return True 'standard stuff
	End Function

	Public Overrides Function SaveComplete() As Boolean
		RaiseEvent Populate()
	End Function

	Public Overrides Function ValidateForm() As Boolean
		' A missing description is reported through AddErrorMessage, while the function itself
		' still returns True.
		If txtDescription.Text = Nothing Then
			AddErrorMessage("Please enter a value for the Description field.")
		End If
		Return True 'standard stuff
	End Function

	Public Delegate Sub PopulateEventHandler()

    Public Event Populate As PopulateEventHandler
#End Region

End Class 'end class
