' Shows image option types from the database in a list view and opens child windows that create,
' edit, copy or translate them. Populate reloads the list and is attached to each create or edit
' window's Populate event, so those windows can trigger a refresh. Column 0 holds the id. Edit,
' double-click and translation use only the first selected row, while copying takes every selected
' row.
Imports Melralin.Solutions.swDBHelper
Imports melralin.solutions.globals
Imports System.Data.SqlClient

Public Class ImageOptionTypes
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' When this setting is off, the language button keeps its designer visibility.
        If swglobals.gEnableKioskLanguageSelect Then
            pbLanguage.Visible = True
        End If

        'Add any initialization after the InitializeComponent() call

        Me.Populate()
        ' This is set after Populate. Multiple selection matters only for copying; edit and
        ' translation read SelectedIndices(0).
        Me.lvOptionTypes.MultiSelect = True
    End Sub

    Public Sub Populate()
        Dim li As ListViewItem
        Dim rdr As SqlDataReader
        Dim cmd As String

        Me.lvOptionTypes.Items.Clear()

        ' Type 'Site' is excluded, and "order by 2,3" sorts by option_type, then by description.
        cmd = "select option_type_id, option_type, description from image_option_types where option_type != 'Site' order by 2,3"
        rdr = dbHelper.ExecuteReader(swglobals.gDBConnection1, CommandType.Text, cmd)

        Try
        While rdr.Read()
            ' The id is stored as the item text (column 0), which Edit, Copy and Language later
            ' read back.
            li = New ListViewItem(CType(rdr("option_type_id"), String))
            li.SubItems.Add(rdr("option_type"))
            li.SubItems.Add(rdr("description"))
            Me.lvOptionTypes.AddRow(li)
        End While
        Finally
            ' The reader is closed even if a read or AddRow throws.
            rdr.Close()
        End Try

    End Sub

    Private Sub pbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNew.Click

        ' The id passed here is 0, whereas Edit passes the selected row's id.
        Dim frm As ImageOptionTypesEdit = New ImageOptionTypesEdit(0, Nothing, Nothing, 0, Nothing)

        AddHandler frm.Populate, AddressOf Me.Populate

        swglobals.CenterMdiWindow(frm)
        frm.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit.Click

        If Not (Me.lvOptionTypes.SelectedItems.Count > 0) Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            Dim frm As ImageOptionTypesEdit
            ' CType to Integer throws if column 0 text is not numeric.
            frm = New ImageOptionTypesEdit(CType(Me.lvOptionTypes.Items(Me.lvOptionTypes.SelectedIndices.Item(0)).SubItems(0).Text, Integer), Nothing, Nothing, 0, Nothing)

            swglobals.CenterMdiWindow(frm)
            AddHandler frm.Populate, AddressOf Me.Populate
            frm.Show()
        End If

    End Sub

    Private Sub lvOptionTypes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvOptionTypes.DoubleClick
        ' Double-click goes through Edit, so an empty selection shows the same message.
        Me.pbEdit.PerformClick()
    End Sub

    Private Sub pbCopyTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbCopyTo.Click
        Dim item As ListViewItem
        Dim OptionIds As New ArrayList()
        For Each item In lvOptionTypes.SelectedItems
            ' Ids are collected as strings, in selection order.
            OptionIds.Add(item.SubItems(0).Text)
        Next
        Dim frm As ImageArea = New ImageArea(AreaOptions.Copying, "Chiropractic", FormMode.Copying, OptionIds)
        swglobals.CenterMdiWindow(frm)
        frm.Show()

    End Sub

    Private Sub pbLanguage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbLanguage.Click

        If Not (Me.lvOptionTypes.SelectedItems.Count > 0) Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            Dim frm As ImageAreaTranslations
            ' Id, option type and description all come from the first selected row.
            frm = New ImageAreaTranslations(CType(Me.lvOptionTypes.Items(Me.lvOptionTypes.SelectedIndices.Item(0)).SubItems(0).Text, Integer), Me.lvOptionTypes.Items(Me.lvOptionTypes.SelectedIndices.Item(0)).SubItems(1).Text, Me.lvOptionTypes.Items(Me.lvOptionTypes.SelectedIndices.Item(0)).SubItems(2).Text)

            swglobals.CenterMdiWindow(frm)
            frm.Show()
        End If

    End Sub

End Class
