' Form for adding or editing one subluxation (or joint dysfunction) area row. The constructor sets
' the caption from the passed id and the global flag, and stores the id in txtSubluxationAreaId.
' GetNewKey gives a new row its id and the next sequence number. ValidateForm reports empty
' fields, and SaveComplete raises Populate.
Imports Melralin.Solutions.swWindowControls
Imports Melralin.solutions.globals.swglobals
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports System.Data.SqlClient


Public Class SubluxationAreaEdit
    Inherits Melralin.Solutions.swfrmStandardSave.swfrmStandardSave
    ''' <summary>
    ''' An id of 0 selects the "Add New" caption; any other value selects "Edit Existing".
    ''' </summary>
    Public Sub New(ByVal pnSubluxationAreaId As Integer)
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.cmbStatus.LoadComboBox()
        If pnSubluxationAreaId = 0 Then
            If gUseJointDysfunction Then
                Me.Text = "Add New Joint Dysfunction Area"
            Else
                Me.Text = "Add New Subluxation Area"
            End If
        Else
            If gUseJointDysfunction Then
                Me.Text = "Edit Existing Joint Dysfunction Area "
            Else
                Me.Text = "Edit Existing Subluxation Area "
            End If
        End If
        Me.txtSubluxationAreaId.Text = pnSubluxationAreaId.ToString
    End Sub

#Region " Screen Event Handlers "
    Public Overrides Function GetNewKey() As Boolean
        Me.BindingContext.Item(myDataset, Me.ZTableName).Current("subluxation_area_id") = GetKey(Me.ZTableName, "subluxation_area_id")
        Dim mrDataReader As SqlClient.SqlDataReader

        Dim lcSelect As String

        ' For example, if the highest seq_no is 7, the new row gets 8.
        lcSelect = "select max(seq_no) + 1 from subluxation_areas "

        mrDataReader = ExecuteReader(gDBConnection1, CommandType.Text, lcSelect)
        mrDataReader.Read()

        ' MAX returns NULL when subluxation_areas has no rows, so the first row gets seq_no 1.
        If mrDataReader.IsDBNull(0) Then
            Me.BindingContext.Item(myDataset, Me.ZTableName).Current("seq_no") = 1%
        Else
            Me.BindingContext.Item(myDataset, Me.ZTableName).Current("seq_no") = CInt(mrDataReader(0))
        End If

        mrDataReader.Close()

        Return True
    End Function
    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()
    End Function
    Public Overrides Function ValidateForm() As Boolean
        ' Empty fields are reported through AddErrorMessage, not through the return value, which
        ' is always True.
        If Me.txtArea.Text = Nothing Then Me.AddErrorMessage("Please enter a value for the Area field.")
        If Me.cmbStatus.Text = Nothing Then Me.AddErrorMessage("Please enter a value for the Status field.")
        Return True
    End Function
    ''' <summary>
    ''' Raised from SaveComplete so listeners can reload their data.
    ''' </summary>
    Public Event Populate()

#End Region

End Class
