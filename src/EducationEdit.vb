' Edits one education resource by overriding hooks of a standard save form: the constructor titles
' the form from the id, new records default to Active status, and saving raises Populate.
Imports melralin.solutions.globals.swglobals
Imports Melralin.Solutions.dbhelper

Public Class EducationEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Public Event Populate()


    Public Sub New(ByVal pnEducationId As Integer)
        MyBase.New()

        InitializeComponent()
        cmbStatus.LoadComboBox()


        ' An id of 0 means adding a new resource; any other id is edited.
        If pnEducationId = 0 Then
            Me.Text = "Add New Education Resource"

        Else
            Me.Text = "Edit Existing Education Resource "

        End If
        txtEducationId.Text = pnEducationId.ToString
    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        If bnew Then
            cmbStatus.Text = "Active"
        End If

        SwFileOpen1.AllFiles = True
        Return False
    End Function


    Public Overrides Function GetNewKey() As Boolean
        ' Writes the key from GetKey into education_id of the row currently bound in myDataset.
        Me.BindingContext(myDataset, Me.ZTableName).Current("education_id") = GetKey(Me.ZTableName, "education_id")
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        ' Populate lets subscribers react after a save.
        RaiseEvent Populate()

        Return False
    End Function

    Public Overrides Function ValidateForm() As Boolean
        If txtDescription.Text = "" Then
            Me.AddErrorMessage("Please enter a value for the Description field.")

        End If

        If Me.txtLaunchPath.Text = "" Then
            Me.AddErrorMessage("Please enter a value for the Link/Path field.")

        End If


        Return True

    End Function

End Class
