' Lists the introduction types from the database in a list view and opens an edit form to add or
' change one. Populate reloads the list and then raises PopulatePhrases. New and Edit both hook
' Populate to the edit form's Populate event, so the list reloads once a save completes. A
' double-click runs Edit.
Option Strict Off
Option Explicit On 

Imports Melralin.Solutions.swdbhelper
Imports Melralin.Solutions.globals

Public Class IntroductionTypes
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    Public Event PopulatePhrases()

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Populate()

        If lvIntroductionTypes.Items.Count > 0 Then
            lvIntroductionTypes.Focus()
            ' Selects the last row, which has the highest description because the query sorts by
            ' it.
            lvIntroductionTypes.Items.Item(lvIntroductionTypes.Items.Count - 1).Selected = True
            lvIntroductionTypes.Select()

        End If
    End Sub

    Sub Populate()
        Dim strSQLif As String
        Dim dr As SqlClient.SqlDataReader
        Dim li As ListViewItem

        lvIntroductionTypes.Items.Clear()

        ' "order by 2" sorts by description, the second selected column.
        strSQLif = "select introduction_type_id, description from introduction_types order by 2"

        dr = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, strSQLif)
        Try
        Do While dr.Read()
            ' The first column holds the id text that pbEdit_Click turns back into a number with
            ' CInt.
            li = New ListViewItem(CStr(dr("introduction_type_id")))
            li.SubItems.Add(dr("description"))

            lvIntroductionTypes.AddRow(li)
        Loop

        Finally
            ' Closes the reader even if reading a row throws.
            dr.Close()
        End Try

        RaiseEvent PopulatePhrases()

    End Sub


    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim lForm As IntroductionTypesEdit

        ' Id 0 opens the edit form in add mode, with the add title.
        lForm = New IntroductionTypesEdit(0)
        AddHandler lForm.Populate, AddressOf Populate

        swglobals.CenterMdiWindow(lForm)
        lForm.Show()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim lForm As IntroductionTypesEdit

        ' SelectedIndices(0) below would fail with no selected row, so stop here.
        If lvIntroductionTypes.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        lForm = New IntroductionTypesEdit(CInt(lvIntroductionTypes.Items(lvIntroductionTypes.SelectedIndices(0)).SubItems(0).Text))
        swglobals.CenterMdiWindow(lForm)
        AddHandler lForm.Populate, AddressOf Populate
        lForm.Show()

    End Sub

    Private Sub lvIntroductionTypes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIntroductionTypes.DoubleClick
        Me.pbEdit.PerformClick()
    End Sub


End Class
