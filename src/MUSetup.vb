' A partial form class built on the standard save form base, holding its constructor, its disposal
' and the declarations of the controls it uses. The constructor runs InitializeComponent and then
' gives a few of those controls their starting values, so its steps must keep that order. The
' control fields are shared across the partial class. Because they are declared WithEvents,
' Handles clauses elsewhere in the class can attach to their events. Dispose releases the
' component container and then passes on to the base form.
Partial Public Class MUSetup
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    ''' <summary>
    ''' After this returns, txtImportExportId reads "1", lblStatus reads "InActive" and cmbStage has
    ''' been through LoadComboBox, before the form is ever shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The default is stored as the text "1", not as a number, so any code that reads it as an
        ' integer has to convert it first.
        txtImportExportId.Text = "1"
        ' The status label starts out with this exact text, casing included, and nothing in this
        ' file changes it afterwards.
        lblStatus.Text = "InActive"
        ' LoadComboBox runs once, at construction, so the combo reflects the state at the moment
        ' the form is created, not when it is later shown.
        cmbStage.LoadComboBox()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, that is, on an explicit Dispose
        ' call; on the finalizer path they are left alone because they may already be gone.
        If disposing Then
            ' components stays Nothing when nothing was ever added to the container, and this
            ' check keeps that case from throwing a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the inherited form still releases its own resources
        ' whether or not components existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses in other parts of this partial class
    ''' attach to each control's events. Assigning a new control to a field moves those handlers
    ''' over to the new instance.
    ''' </summary>
    Friend WithEvents SwLabel4 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox2 As melralin.solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox3 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel5 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox4 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel6 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTabControl1 As melralin.solutions.swWindowControls.swTabControl
    Friend WithEvents tpGlobal As System.Windows.Forms.TabPage
    Friend WithEvents tpGlobal2 As System.Windows.Forms.TabPage
    Friend WithEvents SwFileOpen1 As Melralin.Solutions.swWindowControls.swFileOpen
    Friend WithEvents SwFileOpen2 As Melralin.Solutions.swWindowControls.swFileOpen
    Friend WithEvents SwFileOpen3 As Melralin.Solutions.swWindowControls.swFileOpen
    Friend WithEvents SwFileOpen4 As Melralin.Solutions.swWindowControls.swFileOpen
    Friend WithEvents SwTextBox1 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel1 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents txtImportExportId As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SwFileOpen5 As Melralin.Solutions.swWindowControls.swFileOpen
    Friend WithEvents SwTextBox5 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel2 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox6 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel3 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox7 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwLabel7 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwTextBox10 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SwTextBox9 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents SwTextBox8 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblPracticeUsername As System.Windows.Forms.Label
    Friend WithEvents SwTextBox11 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblPracticeName As System.Windows.Forms.Label
    Friend WithEvents SwTextBox12 As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblVendorPassword As System.Windows.Forms.Label
    Friend WithEvents lblVendorName As System.Windows.Forms.Label
    ''' <summary>
    ''' The short name swWindowControls resolves through the enclosing melralin.solutions namespace.
    ''' Moving this class out of that namespace would break these declarations unless they are fully
    ''' qualified or imported. VB names ignore case, so Melralin and melralin name the same
    ''' namespace.
    ''' </summary>
    Friend WithEvents SwTextBox13 As swWindowControls.swTextBox
    Friend WithEvents SwFileOpen6 As swWindowControls.swFileOpen
    Friend WithEvents txtLogoPath As swWindowControls.swTextBox
    Friend WithEvents SwLabel12 As swWindowControls.swLabel
    Friend WithEvents SwLabel11 As swWindowControls.swLabel
    Friend WithEvents txtFromName As swWindowControls.swTextBox
    Friend WithEvents SwLabel10 As swWindowControls.swLabel
    Friend WithEvents SwLabel9 As swWindowControls.swLabel
    Friend WithEvents txtDomain As swWindowControls.swTextBox
    Friend WithEvents SwLabel8 As swWindowControls.swLabel
    Friend WithEvents txtTermsOfUse As swWindowControls.swTextBox
    Friend WithEvents txtPrivacyStatement As swWindowControls.swTextBox
    Friend WithEvents lblStatus As swWindowControls.swLabel
    Friend WithEvents SwLabel13 As swWindowControls.swLabel
    Friend WithEvents txtAppId As swWindowControls.swTextBox
    Friend WithEvents pbGenerateNewId As swWindowControls.swButton
    Friend WithEvents SwLabel14 As swWindowControls.swLabel
    Friend WithEvents SwLabel15 As swWindowControls.swLabel
    Friend WithEvents lblANS2 As Label
    Friend WithEvents txtANS2 As swWindowControls.swTextBox
    Friend WithEvents lblANS1 As Label
    Friend WithEvents txtANS1 As swWindowControls.swTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents SwTextBox14 As swWindowControls.swTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents SwTextBox15 As swWindowControls.swTextBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents SwLabel16 As swWindowControls.swLabel
    Friend WithEvents tabHealthVault As swWindowControls.swTabControl
    Friend WithEvents txtEmailText As swWindowControls.swTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtHVPracticeName As swWindowControls.swTextBox
    Friend WithEvents SwLabel17 As swWindowControls.swLabel
    Friend WithEvents lnkHealthVault As LinkLabel
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents SwLabel18 As swWindowControls.swLabel
    Friend WithEvents SwLabel19 As swWindowControls.swLabel
    Friend WithEvents SwLabel20 As swWindowControls.swLabel
    ''' <summary>
    ''' The from and to dates each have a text box here, and each has a DateTimePicker as well:
    ''' dtpMuFromDt just below and dtpMuToDt at the end of the list.
    ''' </summary>
    Friend WithEvents txtMuFromDt As swWindowControls.swTextBox
    Friend WithEvents txtMuToDt As swWindowControls.swTextBox
    Friend WithEvents dtpMuFromDt As DateTimePicker
    Friend WithEvents TabPage8 As TabPage
    ''' <summary>
    ''' The Direct fields hold the server, port, user, password and attachment directory. Since
    ''' txtDirectPort is a text box, the port arrives as text and must be converted before it is
    ''' used as a number.
    ''' </summary>
    Friend WithEvents txtDirectPort As swWindowControls.swTextBox
    Friend WithEvents SwLabel83 As swWindowControls.swLabel
    Friend WithEvents SwFileOpen17 As swWindowControls.swFileOpen
    Friend WithEvents txtDirectAttachmentDir As swWindowControls.swTextBox
    Friend WithEvents SwLabel82 As swWindowControls.swLabel
    Friend WithEvents txtDirectPassword As swWindowControls.swTextBox
    Friend WithEvents SwLabel78 As swWindowControls.swLabel
    Friend WithEvents txtDirectServer As swWindowControls.swTextBox
    Friend WithEvents SwLabel79 As swWindowControls.swLabel
    Friend WithEvents txtDirectUser As swWindowControls.swTextBox
    Friend WithEvents SwLabel80 As swWindowControls.swLabel
    Friend WithEvents SwLabel81 As swWindowControls.swLabel
    Friend WithEvents SwLabel21 As swWindowControls.swLabel
    ''' <summary>
    ''' This is the combo that the constructor passes through LoadComboBox, so renaming or retyping
    ''' it means updating that call as well.
    ''' </summary>
    Friend WithEvents cmbStage As swWindowControls.swComboBox
    Friend WithEvents SwCheckBox1 As swWindowControls.swCheckBox
    Friend WithEvents cbDontRecordBloodPressure As swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox2 As swWindowControls.swCheckBox
    Friend WithEvents SwCheckBox3 As swWindowControls.swCheckBox
    Friend WithEvents SwFileOpen7 As swWindowControls.swFileOpen
    Friend WithEvents SwTextBox16 As swWindowControls.swTextBox
    Friend WithEvents SwLabel22 As swWindowControls.swLabel
    Friend WithEvents SwCheckBox4 As swWindowControls.swCheckBox
    Friend WithEvents dtpMuToDt As DateTimePicker

End Class
