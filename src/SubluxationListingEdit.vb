' Edits one subluxation listing record on a standard save form. The constructor sets the window
' title by whether the id is zero and by the global joint dysfunction flag, then stores the id.
' The Overrides hooks set the default status, assign a new key, queue validation messages and
' raise Populate after a save.
Imports Melralin.Solutions.swglobals
Imports Melralin.Solutions.swDatabaseHelper
Imports System.Windows.Forms

Public Class SubluxationListingEdit
    Inherits swfrmStandardSave.swfrmStandardSave

#Region "  Member Variables  "
    Event Populate()
#End Region

#Region "  Declarations  "


    Public Sub New(ByVal pnSubluxationListingId As Integer)
        InitializeComponent()
        cmbStatus.LoadComboBox()



        ' An id of zero means a new record, so only then is the status combo set to its first
        ' entry here.
        If pnSubluxationListingId = 0 Then
            If melralin.solutions.globals.swglobals.gUseJointDysfunction = True Then
                Me.Text = "Add New Joint Dysfunction Listing"
            Else
                Me.Text = "Add New Subluxation Listing"
            End If
            cmbStatus.SelectedIndex = 0
        Else
            If melralin.solutions.globals.swglobals.gUseJointDysfunction = True Then
                Me.Text = "Edit Existing Joint Dysfunction Listing "
            Else
                Me.Text = "Edit Existing Subluxation Listing "
            End If

        End If
        ' The id goes into the text box whatever its value, so a new record shows 0.
        txtSubluxationListingId.Text = pnSubluxationListingId.ToString
        txtListing.Focus()
    End Sub
#End Region

#Region "  Standard Methods  "
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        txtListing.Focus()
        If bnew = True Then
            cmbStatus.SelectedIndex = 0
            txtListing.Select()
        End If
    End Function

    Public Overrides Function GetNewKey() As Boolean

        ' Writes the key from GetKey into the subluxation_listing_id column of the current row of
        ' ZTableName in myDataset.
        MyBase.BindingContext(myDataset, Me.ZTableName).Current( _
         "subluxation_listing_id") = _
         melralin.solutions.globals.swglobals.GetKey(Me.ZTableName, "subluxation_listing_id")
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        ' Populate lets whatever holds this form reload its data after a save.
        RaiseEvent Populate()
    End Function

    ''' <summary>
    ''' Missing values only add messages through AddErrorMessage, and the function still returns
    ''' True.
    ''' </summary>
    Public Overrides Function ValidateForm() As Boolean

        If txtListing.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the Area field.")
        End If

        If cmbStatus.Text = Nothing Then
            Me.AddErrorMessage("Please enter a value for the Status field.")
        End If

        Return True
    End Function
#End Region

End Class
