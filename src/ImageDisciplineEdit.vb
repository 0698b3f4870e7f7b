''' <summary>
''' Edit form for an image discipline record, whose base class drives saving through overridden
''' hooks: the id picks the caption, GetNewKey assigns image_id, ValidateForm queues a message for a
''' blank description, and SaveComplete raises Populate.
''' </summary>
Public Class ImageDisciplineEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Sub New(ByVal pnImageId As Integer)
        MyBase.New()
        InitializeComponent()
        ' An id of zero means a new record.
        If pnImageId = 0 Then
            CType(Me, System.Windows.Forms.Form).Text = "Add New Discipline"
        Else
            CType(Me, System.Windows.Forms.Form).Text = "Edit Existing Discipline "
        End If
        txtImageId.Text = pnImageId.ToString
    End Sub

    Public Overrides Function GetNewKey() As Boolean
        ' Writes the fetched key into the current row of ZTableName in myDataset.
        BindingContext.Item(myDataset, ZTableName).Current("image_id") = melralin.solutions.globals.swglobals.GetKey(ZTableName, "image_id")
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
        Return False
    End Function

    Public Overrides Function ValidateForm() As Boolean
        If txtDescription.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the Description field.")
        End If
        Return True
    End Function

    Public Event Populate()


End Class
