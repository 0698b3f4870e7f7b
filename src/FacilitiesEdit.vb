' Adds or edits one facility record on a standard save form. The constructor picks add or edit
' mode from the ID it is given. ValidateForm checks the name, GetNewKey fills in the new row's key
' and its FTP security column, and SaveComplete raises updateFacilities to notify subscribers.
Imports melralin.solutions.globals
Imports Melralin.Solutions.swConstants
Imports Melralin.Solutions.swfrmHelper
Imports Melralin.Solutions.dbhelper


Public Class FacilitiesEdit
    Inherits swfrmStandardSave.swfrmStandardSave


    Public Sub New(ByVal facilityID As Integer)
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        If facilityID = 0 Then
            Me.Text = "Add New Facility"
        Else
            Me.Text = "Edit Existing Facility"
            txtID.Text = facilityID.ToString
        End If

    End Sub

    Public Event updateFacilities()
    Public Overrides Function SaveComplete() As Boolean
        ' Subscribers to updateFacilities are told here that a save has completed.
        RaiseEvent updateFacilities()
    End Function

    Public Overrides Function GetNewKey() As Boolean

        ' Writes a key from swglobals.GetKey into facility_id of the row the binding context
        ' currently points at.
        BindingContext(myDataset, Me.ZTableName).Current("facility_id") = swglobals.GetKey(Me.ZTableName, "facility_id")

        ' The checked button's text is copied into all three buttons' ZDatabaseValue and into
        ' ftp_secure_ssl; when no button is checked, that column is left unchanged.
        If rbExplicit.Checked Then
            rbExplicit.ZDatabaseValue = rbExplicit.Text
            rbImplicit.ZDatabaseValue = rbExplicit.Text
            rbNone.ZDatabaseValue = rbExplicit.Text
            BindingContext(myDataset, Me.ZTableName).Current("ftp_secure_ssl") = rbExplicit.ZDatabaseValue
            rbExplicit.PerformClick()
        ElseIf rbImplicit.Checked Then
            rbExplicit.ZDatabaseValue = rbImplicit.Text
            rbImplicit.ZDatabaseValue = rbImplicit.Text
            rbNone.ZDatabaseValue = rbImplicit.Text
            BindingContext(myDataset, Me.ZTableName).Current("ftp_secure_ssl") = rbImplicit.ZDatabaseValue
            rbImplicit.PerformClick()
        ElseIf rbNone.Checked Then
            rbExplicit.ZDatabaseValue = rbNone.Text
            rbImplicit.ZDatabaseValue = rbNone.Text
            rbNone.ZDatabaseValue = rbNone.Text
            BindingContext(myDataset, Me.ZTableName).Current("ftp_secure_ssl") = rbNone.ZDatabaseValue
            rbNone.PerformClick()
        End If

        Return True

    End Function

    Public Overrides Function ValidateForm() As Boolean

        ' Only an empty facility name is checked, and it is reported through AddErrorMessage.
        If txtFacility.Text = "" Then
            AddErrorMessage("Please enter a facility name")

        End If

        Return True

    End Function

End Class
