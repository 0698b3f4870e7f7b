' Shows the ending types from the database in a list view, sorted by description, and opens
' EndingTypesEdit to add or change one. The constructor fills the list and selects its last row.
' New, Edit and double-click open the edit window and subscribe Populate to its Populate event, so
' the list reloads after that window saves.
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.swFrmStandard
Imports Melralin.Solutions.swFrmStandardSave
Imports Melralin.Solutions.swDBHelper.dbHelper
Imports Melralin.Solutions.Globals.swGlobals
Imports System.Reflection.Assembly
Imports melralin.solutions.chirowrite.schedulershared

#Region " Module Description "
'Ending Types module

#End Region

#Region " Public Class EndingTypes "

Partial Public Class EndingTypes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Populate must run after InitializeComponent, because it fills the list view the designer
        ' creates.
        Populate()

        If lvEndingTypes.Items.Count > 0 Then
            lvEndingTypes.Focus()
            lvEndingTypes.Items(lvEndingTypes.Items.Count - 1).Selected = True
            lvEndingTypes.Select()
        End If

    End Sub

#Region " Program Specific Code - Specific To This Module Only "

    Public Event PopulatePhrases()
    Public Sub Populate()
        ' Clearing first stops repeated reloads from adding duplicate rows.
        lvEndingTypes.Items.Clear()
        Dim sql As String, rs As SqlClient.SqlDataReader, lvi As ListViewItem
        sql = "select Ending_type_id, description from Ending_types order by 2"
        rs = ExecuteReader(gDBConnection1, CommandType.Text, sql)
        Try
        Do While rs.Read
            ' Column 0 holds the id as text, and pbEdit_Click reads it back with CInt.
            lvi = New ListViewItem(CStr(rs.Item("Ending_type_id")))
            lvi.SubItems.Add(rs.Item("description"))
            lvEndingTypes.AddRow(lvi)
        Loop
        Finally
            ' The reader is closed even if reading a row fails.
            rs.Close()
        End Try
        RaiseEvent PopulatePhrases()
    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' Passing id 0 makes EndingTypesEdit open as an add window.
        Dim fNewETE As New EndingTypesEdit(0)
        AddHandler fNewETE.Populate, AddressOf Populate
        CenterMdiWindow(fNewETE)
        fNewETE.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvEndingTypes.SelectedItems.Count > 0 Then
            Dim fEditETE As New EndingTypesEdit(CInt(lvEndingTypes.Items(lvEndingTypes.SelectedIndices(0)).SubItems(0).Text))
            CenterMdiWindow(fEditETE)
            AddHandler fEditETE.Populate, AddressOf Populate
            fEditETE.Show()
        Else
            MessageBox.Show("Please select a row before pressing Edit")
        End If
    End Sub

    Private Sub lvEndingTypes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvEndingTypes.DoubleClick
        ' A double-click uses the Edit path, including its no-selection message.
        pbEdit.PerformClick()
    End Sub

#End Region

End Class

#End Region
