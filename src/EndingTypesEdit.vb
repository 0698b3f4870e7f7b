Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.swFrmStandardSave
Imports Melralin.Solutions.swDBHelper
Imports Melralin.Solutions.Globals.swGlobals
Imports System.Reflection.Assembly
Imports melralin.solutions.chirowrite.schedulershared

#Region " Module Description "

'Ending Types Edit screen

#End Region

#Region " Public Class EndingTypesEdit "

Partial Public Class EndingTypesEdit

    Private _catType As String

    Public Sub New(ByVal EndingTypeId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' An id of 0 marks a new row.
        If EndingTypeId = 0 Then
            Me.Text = "Add New Ending Type"
        Else
            Me.Text = "Edit Existing Ending Type"
        End If

        ' The hidden box carries the id because it is bound to Ending_type_id as the key.
        txtEndingTypeId.Text = EndingTypeId.ToString

    End Sub

#Region " Overrides for Standard Save Module "
    'Add any overrides that are special to this module below here

    Public Overrides Function GetNewKey() As Boolean
        ' The generated key is written into the current Ending_types row of MyDataset.
        Me.BindingContext(MyDataset, Me.ZTableName).Current("Ending_type_id") = GetKey(Me.ZTableName, "Ending_type_id")
        Return True
    End Function

    Public Event Populate()
    Public Overrides Function SaveComplete() As Boolean
        ' The list screen reloads here so the saved row appears.
        RaiseEvent Populate()
    End Function

    ''' <summary>
    ''' In Visual Basic an empty string equals Nothing, so blank text adds the error.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean
        'Do any validation required here
        If txtDescription.Text = Nothing Then AddErrorMessage("Please enter a value for the Description field.")
        Return True
    End Function

#End Region

End Class

#End Region
