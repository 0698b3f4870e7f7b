Imports melralin.solutions.globals.swglobals

Partial Public Class ExercisesEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Public Event Populate()

    Public Sub New(ByVal pnExerciseId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        'Populate status combo box
        cmbStatus.LoadComboBox()
        ' An id of 0 means a new record.
        If pnExerciseId = 0 Then
            Me.Text = "Add New Exercise"
        Else
            Me.Text = "Edit Existing Exercise "
        End If

        txtExerciseId.Text = pnExerciseId.ToString

        'Populate units combo box
        cmbUnits.LoadComboBox()
    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        'Set default status if this is a new record
        If bnew = True Then
            cmbStatus.Text = "Active"
        End If

        'Change DropDownStyle to make the ComboBox editable
        cmbUnits.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDown

        If bnew = False Then
            If Me.cmbUnits.Text = "" Then
                ' When editing, a stored unit that is not among the list items can leave the box
                ' blank, so the saved value is copied back into the text.
                If sNullToEmpty(Me.BindingContext(Me.myDataset, Me.ZTableName).Current("units")) <> "" Then
                    Me.cmbUnits.Text = CStr(Me.BindingContext(Me.myDataset, Me.ZTableName).Current("units"))
                End If

            End If
        End If


    End Function

    Public Overrides Function GetNewKey() As Boolean
        ' Purpose: Get the new key for the exercise
        Me.BindingContext(Me.myDataset, Me.ZTableName).Current("exercise_id") = globals.swglobals.GetKey(Me.ZTableName, "exercise_id")
        Return True
    End Function


    Public Overrides Function SaveBegin() As Boolean
        Dim liRow As Integer = -1
        Dim lsCurText As String
        ' Get Text of cmbUnits in the event that the user entered a new item
        lsCurText = CType(Me.cmbUnits.Text, String)
        ' Test to see if cmbUnits.Text already exists in the list
        liRow = Me.cmbUnits.FindStringExact(Me.cmbUnits.Text)
        ' If cmbUnits.Text doesn't already exist in the list, add it
        If liRow = -1 Then
            Me.cmbUnits.AddItemString(lsCurText, lsCurText)
            Me.cmbUnits.SelectedValue = lsCurText
            ' Set value of this row with the selected value from cmbUnits
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("units") = lsCurText
        End If
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function

    Public Overrides Function ValidateForm() As Boolean
        ' In VB an empty string also equals Nothing, so a blank description is caught.
        If txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter a value for the Description field.")
        End If
        Return True
    End Function
End Class
