' Edits one image area or custom complaint record through a data-bound base form, or a translation
' row of that area when opened with a language id above 1. The constructor picks the mode from the
' image area id, image id and language id. In translation mode it repoints the form at the
' image_areas_translations table. The overridden hooks fill a new key and defaults, check the
' description and status, restore the colour swatch after loading, and raise Populate after saving
' so a listener can refresh. The colour button stores the picked colour as a signed ARGB integer.
Imports Melralin.SchedulerShared.CSchedulerShared
Imports melralin.solutions.globals.swglobals
Imports Melralin.Administration
Public Class ImageAreaEdit

    Public Event Populate()
    Dim bTranslationsOptionsOnly As Boolean
    Public Sub New(ByVal pnImageId As Integer, ByVal pnImageAreasId As Integer, ByVal psDiscipline As String, ByVal psAreaDescription As String, ByVal pnLanguageId As Integer, ByVal psLanguageDescription As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' An image area id of 0 means a new record, so a new record never reaches translation
        ' mode, which needs an image id above zero and a language id above 1.
        If pnImageAreasId = 0 Then
            Me.Text = "Add New Custom Complaint"
            Me.txtCoordinates.Enabled = False
        Else
            If pnImageId > 0 Then
                Me.Text = "Edit Existing Image Area "
                If pnLanguageId > 1 Then
                    bTranslationsOptionsOnly = True
                    Me.Text = Me.Text & "- " & psLanguageDescription
                    Me.txtDescription.ReadOnly = True
                    Me.txtDescription.Text = psAreaDescription
                    Me.txtLanguageId.Text = pnLanguageId.ToString
                    ' The flag set above also makes GetNewKey reuse the existing area id instead
                    ' of fetching a new key.
                    Call TranslationOptionsOnly()
                End If
            Else
                Me.Text = "Edit Existing Custom Complaint "
            End If
        End If
        Me.txtImageId.Text = pnImageId.ToString
        Me.txtImageAreasId.Text = pnImageAreasId.ToString
        Me.txtDiscipline.Text = psDiscipline
        Me.txtCoordinates.Enabled = False
        cmbStatus.LoadComboBox()
    End Sub

    Public Overrides Function LoadComplete(ByVal NewForm As Boolean) As Boolean
        ' The text holds a signed ARGB integer, for example -1 for opaque white; matching fore and
        ' back colours hide the number itself.
        If Me.txtSelectedColor.Text <> "" Then
            Me.txtSelectedColor.BackColor = System.Drawing.Color.FromArgb(CInt(Me.txtSelectedColor.Text))
            Me.txtSelectedColor.ForeColor = Me.txtSelectedColor.BackColor
        End If
    End Function
    Public Overrides Function GetNewKey() As Boolean
        'gets and sets the newest auto-increment value for the form's underlying table key

        If bTranslationsOptionsOnly Then
            ' A translation row keys on the existing area id, so no new key is fetched.
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("image_areas_id") = CType(txtImageAreasId.Text, Integer)
        Else
            ' New rows take their key from GetMinKey and default coordinates "1" and colour -1,
            ' mirrored into the text boxes so the display matches the row.
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("image_areas_id") = Melralin.solutions.globals.swglobals.GetMinKey(Me.ZTableName, "image_areas_id")
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("coordinates") = "1"
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("selected_color") = -1
            Me.txtCoordinates.Text = "1"
            Me.txtSelectedColor.Text = "-1"
        End If
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function
    Public Overrides Function ValidateForm() As Boolean
        ' In Visual Basic, comparing to Nothing also matches an empty string, so a blank
        ' description is rejected.
        If Me.txtDescription.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the Description field.")
        End If
        If Me.txtImageAreasId.Text <> "" Then
            ' Any positive area id with status "InActive" adds the error, and the function still
            ' returns True.
            If CType(Me.txtImageAreasId.Text, Integer) > 0 And Me.cmbStatus.Text = "InActive" Then
                Me.AddErrorMessage("You may only set User Defined Areas/Complaints to an InActive state.")
            End If
        End If
        Return True
    End Function

    Private Sub SwButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwButton1.Click
        If Me.ColorDialog1.ShowDialog() = DialogResult.OK Then
            Me.txtSelectedColor.BackColor = Me.ColorDialog1.Color
            Me.txtSelectedColor.ForeColor = Me.ColorDialog1.Color
            Me.txtSelectedColor.Text = Me.txtSelectedColor.BackColor.ToArgb.ToString
            ' Writes the same ARGB value into the current row's selected_color column as well as
            ' the text box.
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("selected_color") = Me.txtSelectedColor.BackColor.ToArgb
        End If
    End Sub
    Private Sub TranslationOptionsOnly()
        Me.ZTableName = "image_areas_translations"
        Me.txtLanguageId.ZColumnName = "language_id"
        Me.txtTranslation.ZColumnName = "description"

        ' Emptying these column names leaves only language_id and description mapped for the
        ' translations table.
        Me.txtDescription.ZColumnName = ""
        Me.txtCoordinates.ZColumnName = ""
        Me.txtSelectedColor.ZColumnName = ""
        Me.txtToolTip.ZColumnName = ""
        Me.cmbStatus.ZColumnName = ""

        Me.lblCoordinates.Visible = False
        Me.txtCoordinates.Visible = False
        Me.lblStatus.Visible = False
        Me.cmbStatus.Visible = False
        Me.SwButton1.Visible = False
        Me.lblToolTip.Visible = False
        Me.txtToolTip.Visible = False
        Me.lblTranslation.Visible = True
        Me.txtTranslation.Visible = True
    End Sub
End Class
