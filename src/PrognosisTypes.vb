' Loads prognosis types from the database into a list view sorted by description and selects the
' last row. The New and Edit buttons open a PrognosisTypesEdit window and subscribe this form's
' Populate to that window's Populate event, so the list reloads after a save. Each reload then
' raises PopulatePhrases for any listeners. Double-clicking a row goes through the Edit button's
' click handler.
Option Explicit On 
Imports System.Data.SqlClient
Imports Melralin.Solutions.globals.swglobals
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports Melralin.Solutions.swTypes
Imports Melralin.Solutions.swfrmStandard

Partial Public Class PrognosisTypes

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Populate()
        ' The last row is selected only when rows exist, because indexing Count - 1 on an empty
        ' list would fail.
        If lvPrognosisTypes.Items.Count > 0 Then
            lvPrognosisTypes.Focus()
            lvPrognosisTypes.Items(lvPrognosisTypes.Items.Count - 1).Selected = True
            lvPrognosisTypes.Select()
        End If

    End Sub

    Public Sub Populate()
        Dim mySQL As String
        Dim dr As SqlDataReader
        Dim LI As ListViewItem

        lvPrognosisTypes.Items.Clear()
        ' "order by 2" sorts on the second selected column, description.
        mySQL = "select prognosis_type_id, description from prognosis_types order by 2"
        dr = ExecuteReader(gDBConnection1, CommandType.Text, mySQL)
        Try

        While dr.Read
            LI = New ListViewItem(CStr(dr("prognosis_type_id")))
            LI.SubItems.Add(dr("description"))
            lvPrognosisTypes.AddRow(LI)
        End While
        Finally
            ' The Finally block closes the reader even if reading a row throws.
            dr.Close()
        End Try
        ' Raised after every reload so subscribers can refresh data that depends on this list.
        RaiseEvent PopulatePhrases()

    End Sub

    Public Delegate Sub PopulatePhrasesEventHandler()

    Public Event PopulatePhrases As PopulatePhrasesEventHandler

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' An id of 0 opens the edit window in add mode.
        Dim f As New PrognosisTypesEdit(0)
        AddHandler f.Populate, AddressOf Me.Populate
        CenterMdiWindow(CType(f, System.Windows.Forms.Form))
        f.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvPrognosisTypes.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If
        ' The key comes from the first subitem of the first selected row, which holds
        ' prognosis_type_id.
        Dim f As New PrognosisTypesEdit(lvPrognosisTypes.Items(lvPrognosisTypes.SelectedIndices(0)).SubItems(0).Text)
        CenterMdiWindow(CType(f, System.Windows.Forms.Form))
        AddHandler f.Populate, AddressOf Me.Populate
        f.Show()
    End Sub

	Private Sub lvPrognosisTypes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPrognosisTypes.DoubleClick
		' Double-click reuses the Edit path, including its no-selection check.
		pbEdit.PerformClick()
	End Sub

End Class 'end class
