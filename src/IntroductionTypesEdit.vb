Imports Melralin.Solutions.swdbhelper
Imports Melralin.Solutions.globals

Public Class IntroductionTypesEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave
    Public Event Populate()
    Dim _catType As String

    Public Sub New(ByVal IntroductionTypeId As Int32)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        If IntroductionTypeId = 0 Then
            MyBase.Text = "Add New Introduction Type"
        Else
            MyBase.Text = "Edit Existing Introduction Type"

        End If

        ' This hidden key field is bound to introduction_type_id. A value of 0 marks a new record,
        ' as the title choice above shows.
        txtIntroductionTypeId.Text = IntroductionTypeId.ToString()

    End Sub

    Public Overrides Function GetNewKey() As Boolean
        'CHIHLD RECORDS WILL RESET THEIR KEY, NOT THIS GUY
        Me.BindingContext(myDataset, ZTableName).Current("introduction_type_id") = swglobals.GetKey(ZTableName, "introduction_type_id")

        Return True

    End Function

    Public Overrides Function SaveComplete() As Boolean
        ' Lets the list form that attached a handler to Populate reload its rows.
        RaiseEvent Populate()
    End Function

    Public Overrides Function ValidateForm() As Boolean

        ' An empty string equals Nothing in VB, so a blank description adds the message.
        If txtDescription.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the " & "Description" & " field.")
        End If

        Return True

    End Function

End Class
