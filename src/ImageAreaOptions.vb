' Shows the options stored for one image area in a list and opens child windows to add, edit or
' type them. The constructor keeps the image and area keys plus two display labels, then calls
' Populate to fill the list from the image_areas_options table. New and Edit open an
' ImageAreaOptionsEdit window and subscribe Populate to its Populate event, so that window can
' make this list reload. Edit, double-click and Area Options all read the option id from the
' selected row's first column.
Imports Melralin.Solutions.swdbhelper.dbHelper

Public Class ImageAreaOptions
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

#Region " Class Properties & Variables "

    Private _ImageId As Integer
    Private _ImageAreasId As Integer
    Private _Discipline As String
    Private _ImageArea As String

#End Region

#Region " Initialization & Shutdown "

    Public Sub New(ByVal ImageId As Integer, ByVal ImageAreasId As Integer, ByVal Discipline As String, ByVal ImageArea As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' These keys must be set before Populate runs, because its query filters on them.
        _ImageId = ImageId
        _ImageAreasId = ImageAreasId
        _Discipline = Discipline
        _ImageArea = ImageArea

        txtDiscipline.Text = Discipline
        txtImageArea.Text = ImageArea

        Populate()

        ' The first row is selected only when one exists, so Edit works at once without a click.
        If lvAreaOptions.Items.Count > 0 Then
            lvAreaOptions.Focus()
            lvAreaOptions.Items(0).Selected = True
            lvAreaOptions.Select()
        End If

    End Sub

#End Region

#Region " Populate Options "
    Public Sub Populate()
        lvAreaOptions.Items.Clear()

        ' "order by 2" sorts by the second selected column, description.
        Dim sqlQuery As String = "select option_id, description, option_type from image_areas_options where image_id = " & _ImageId.ToString() & " and image_areas_id = " & _ImageAreasId.ToString() & " order by 2"
        Dim dr As SqlClient.SqlDataReader = ExecuteReader(globals.swglobals.gDBConnection1, CommandType.Text, sqlQuery)
        Try

        While dr.Read
            ' The item text holds option_id, which Edit and Area Options later parse back with
            ' CInt.
            Dim itmx As New ListViewItem(CStr(dr("option_id")))
            itmx.SubItems.Add(dr("description"))
            itmx.SubItems.Add(dr("option_type"))

            lvAreaOptions.AddRow(itmx)
        End While

        Finally
            ' The Finally block closes the reader even when adding a row throws.
            dr.Close()
        End Try
    End Sub
#End Region

#Region " New "

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        ' New passes 0 as the option id where Edit passes the selected row's id.
        Dim objOptions As New ImageAreaOptionsEdit(_ImageId, _ImageAreasId, 0, _Discipline, _ImageArea)
        AddHandler objOptions.Populate, AddressOf Populate
        globals.swglobals.CenterMdiWindow(objOptions)
        objOptions.Show()
    End Sub

#End Region

#Region " Edit "

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvAreaOptions.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            Dim objOptions As New ImageAreaOptionsEdit(_ImageId, _ImageAreasId, CInt(lvAreaOptions.Items(lvAreaOptions.SelectedIndices(0)).SubItems(0).Text), _Discipline, _ImageArea)
            globals.swglobals.CenterMdiWindow(objOptions)
            AddHandler objOptions.Populate, AddressOf Populate
            objOptions.Show()
        End If
    End Sub

#End Region

    Private Sub lvAreaOptions_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvAreaOptions.DoubleClick
        ' Double-click reuses Edit, including its no-selection message.
        pbEdit.PerformClick()

    End Sub

#Region " Open Option Types "
    Private Sub pbAreaOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAreaOptions.Click
        If lvAreaOptions.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Area Options")
        Else
            ' No Populate handler is attached here, so this window cannot trigger a reload of the
            ' list.
            Dim objOptions As New ImageAreaOptionTypes(_ImageId, _ImageAreasId, CInt(lvAreaOptions.Items(lvAreaOptions.SelectedIndices(0)).SubItems(0).Text), _Discipline, _ImageArea)
            globals.swglobals.CenterMdiWindow(objOptions)
            objOptions.Show()
        End If
    End Sub
#End Region

End Class
