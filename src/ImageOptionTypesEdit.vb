' Adds or edits an image option type through a standard save form that binds its controls to a
' dataset table by column name. The constructor picks the mode: an id of 0 means a new record, and
' an existing record with a language id above 1 switches the form to editing only a translation
' row. The mode flag then decides how GetNewKey fills the key and whether ValidateForm checks
' anything. SaveComplete raises Populate so a listener can refresh after a save.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports Melralin.SwBaseTypes
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.swSQLDataProvider

Imports C1.Win.C1schedule

Imports melralin.solutions.chirowrite.administration
Imports melralin.solutions.avanzare3.administration
Imports Melralin.Solutions.swGlobals
Imports melralin.solutions.globals
Imports Melralin.Solutions.CalendarManagement
Imports Melralin.Solutions.swfrmStandardSave

Public Class ImageOptionTypesEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave


    Event Populate()

    ''' <summary>
    ''' Set only in the constructor; when True the form saves a row to the translation table rather
    ''' than the option type table.
    ''' </summary>
    Private bTranslationsOptionsOnly As Boolean

    Public Sub New(ByVal pnOptionTypeId As Integer, _
                   ByVal psOptionDescription As String, _
                   ByVal psDescription As String, _
                   ByVal pnLanguageId As Integer, _
                   ByVal psLanguageDescription As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.cmbOptions.LoadComboBox()

        ' For example, id 0 gives add mode, while id 5 with language 3 gives translation mode with
        ' the language name appended to the title.
        If pnOptionTypeId = 0 Then
            Me.Text = "Add New Option Type"
        Else
            Me.Text = "Edit Existing Option Type "
            If pnLanguageId > 1 Then
                bTranslationsOptionsOnly = True
                Me.Text &= "- " & psLanguageDescription

                Me.cmbOptions.Enabled = False
                Me.cmbOptions.Text = psOptionDescription
                Me.txtDescription.ReadOnly = True
                Me.txtDescription.Text = psDescription
                Me.txtLanguageId.Text = pnLanguageId.ToString
                TranslationOptionsOnly()
            End If
        End If

        Me.txtOptionTypeId.Text = pnOptionTypeId.ToString

    End Sub

    Public Overrides Function GetNewKey() As Boolean
        If bTranslationsOptionsOnly Then
            ' A translation row reuses the parent option type id held in the text box.
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("option_type_id") = CInt(txtOptionTypeId.Text)
        Else
            ' Other rows get a fresh key from GetKey for the current table.
            Me.BindingContext(Me.myDataset, Me.ZTableName).Current("option_type_id") = swglobals.GetKey(Me.ZTableName, "option_type_id")
        End If

        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        ' Lets whoever handles Populate reload its data once the save is done.
        RaiseEvent Populate()
    End Function

    ''' <summary>
    ''' Problems are collected through AddErrorMessage, and the result is always True; in
    ''' translation mode no check runs because those fields are hidden.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean
        If Not bTranslationsOptionsOnly Then
            If txtDescription.Text = "" Then
                AddErrorMessage("Please enter a value for the Description field.")
            End If

            If txtPrint1.Text = "" Then
                AddErrorMessage("Please enter a value for the Print 1 field.")
            End If


            If txtPrint2.Text = "" Then
                AddErrorMessage("Please enter a value for the Print 2 field.")
            End If


            If txtPrint3.Text = "" Then
                AddErrorMessage("Please enter a value for the Print 3 field.")
            End If
        End If
        Return True
    End Function


    Public Sub RemoveSiteFromList()

        Dim i As Integer
        ' The index advances only when nothing was removed, so the item that shifts into slot i is
        ' checked too. Selecting each item is how its text is read.
        While i < Me.cmbOptions.Items.Count
            Me.cmbOptions.SelectedIndex = i
            If Me.cmbOptions.Text.Trim = "Site" Then
                Me.cmbOptions.Items.RemoveAt(i)
            Else
                i += 1
            End If
        End While
        ' Leaves the combo with no selection.
        Me.cmbOptions.SelectedIndex = -1

    End Sub

    Private Sub TranslationOptionsOnly()
        ' Empty column names unbind the original fields so only the language id and translation
        ' are saved.
        Me.ZTableName = "image_option_translations"
        Me.txtLanguageId.ZColumnName = "language_id"
        Me.txtTranslation.ZColumnName = "description"
        Me.txtDescription.ZColumnName = ""
        Me.cmbOptions.ZColumnName = ""
        Me.txtPrint1.ZColumnName = ""
        Me.txtPrint2.ZColumnName = ""
        Me.txtPrint3.ZColumnName = ""
        Me.lblPrint1.Visible = False
        Me.txtPrint1.Visible = False
        Me.lblPrint2.Visible = False
        Me.txtPrint2.Visible = False
        Me.lblPrint3.Visible = False
        Me.txtPrint3.Visible = False
        Me.lblTranslation.Visible = True
        Me.txtTranslation.Visible = True
    End Sub
End Class
