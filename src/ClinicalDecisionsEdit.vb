' Sets up one editor form for both clinical decisions and patient reminders, chosen by the type
' passed to the constructor. The constructor fills the lookup combo boxes and titles the form as
' an add or an edit, depending on whether the Id is 0. It then adjusts the tabs and fields for the
' chosen type. Next it stores the Id, resets the fields and configures both date pickers, so the
' picker settings are applied after the reset. Dispose releases the designer component container
' and then hands off to the base form.
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Melralin.SWConst
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.ChiroWrite.dbhelper.Database
Imports Melralin.SWFrmStandardSave
Imports Melralin.Solutions.Globals
Imports C1.Win.C1FlexGrid
Imports SchedulerShared

Partial Public Class ClinicalDecisionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region "Form Variables"
    ''' <summary>
    ''' Holds the constructor's type: 1 selects clinical decisions, and any other value selects
    ''' patient reminders.
    ''' </summary>
    Dim _formType As Integer
    Dim CategoryId As New ArrayList
    Dim PlanAudit As New ArrayList

    ''' <summary>
    ''' Pipe-delimited numbers from 1 through 10, each followed by a pipe, so the string ends with a
    ''' separator.
    ''' </summary>
    Dim DiagCount As String = "1|2|3|4|5|6|7|8|9|10|"
    Dim bLoadComplete As Boolean = False

#End Region

#Region "Declarations"
    Public Event UpdateDecisionList As UpdateDecisionListEventHandler

#End Region

    Public Sub New(ByVal Id As Integer, ByVal type As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Type 1 is for clinical decisions, otherwise for patient reminders
        _formType = type

#Region "Load Controls"
        cmbMedications.LoadComboBox()
        cmbTestName.LoadComboBox()
        cmbRace.LoadComboBox()
        cmbEthnicity.LoadComboBox()
        cmbLanguage.LoadComboBox()
        cmbAgeSearchType.LoadComboBox()
        cmbStatus.LoadComboBox()
        cmbFreqPeriod.LoadComboBox()

        ' Refreshes the allergy categories just before the allergy combo is loaded, so that combo
        ' is filled after the refresh.
        swglobals.ReLoadAllergyCategories()
        cmbMedAllergy.LoadComboBox()

#End Region
        If _formType = 1 Then 'Clinical decisions
            If Id = 0 Then
                Me.Text = "Add New Clinical Decisions"
            Else
                Me.Text = "Edit Existing Decisions"
            End If

            ' Clinical decisions drop the allergy tab, while patient reminders keep it along with
            ' the frequency fields.
            Me.tbPatientReminders.TabPages.Remove(Me.AllergyTab)
        Else 'Patient reminder
            If Id = 0 Then
                Me.Text = "Add New Patient Reminder"
            Else
                Me.Text = "Edit Existing Reminder"
            End If

            'Enable Specialized Fields
            Me.cmbFreqPeriod.Visible = True
            Me.txtFreqCount.Visible = True
            Me.lblFreq.Visible = True
            Me.lblDash.Visible = True

        End If
        ' An Id of 0 appears as "0" and is the same value that selected the add titles above.
        txtDecisionId.Text = CStr(Id)
        rbAnd.Checked = True
        ResetFields()
        dtpFromDate.bInitializing = False
        dtpFromDate.bStayFalse = False
        dtpFromDate.Format = DateTimePickerFormat.Short
        dtpFromDate.bSkipValueChangedFormating = True
        dtpToDate.bInitializing = False
        dtpToDate.bStayFalse = False
        dtpToDate.Format = DateTimePickerFormat.Short
        dtpToDate.bSkipValueChangedFormating = True

    End Sub


#Region "Dispose"
    Protected Overloads Overrides Sub _
        Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit dispose, but the base Dispose
        ' runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPatientList As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwLabel14 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents rbAll As Melralin.Solutions.swWindowControls.swRadioButton
    Friend WithEvents SwGroupBox4 As Melralin.Solutions.swWindowControls.swGroupBox
    Friend WithEvents SwLabel16 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwGroupBox3 As Melralin.Solutions.swWindowControls.swGroupBox
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblSelectedCodes As Melralin.Solutions.swWindowControls.swLabel
End Class
