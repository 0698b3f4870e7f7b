' Lists local education records in a grid and opens windows to add, edit, launch or browse
' external resources. Populate fills the list from the education table; the constructor calls it
' once, and edit windows call it back through their Populate event. New and Edit both open
' EducationEdit, passing 0 or the selected row's id.
#Region " Imports "

Imports System.Data.SqlClient
Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

#End Region

Public Class Education
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard


#Region " Methods "

    Public Sub New()
        Me.InitializeComponent()
        ' Populate needs the list view made by InitializeComponent, so this order must hold.
        Me.Populate()
        If Me.lvEducation.Items.Count > 0 Then
            Me.lvEducation.Focus()
            Me.lvEducation.Items(0).Selected = True
            Me.lvEducation.Select()
        End If
    End Sub

    Public Sub Populate()
        Dim swDR As SqlDataReader
        Dim lviTemp As ListViewItem
        Dim sSQL As String

        ' Clearing first lets Populate rerun as a refresh without duplicating rows.
        Me.lvEducation.Items.Clear()

        ' Ids of 1 or less and rows with external_source 'Y' are left out, while a null
        ' external_source still counts as local.
        sSQL = "select education_id, description, status, launch_path " & _
            "from education " & _
            "where education_id > 1 " & _
            "and (external_source<>'Y' or external_source is null) " & _
            "order by status, description"

        swDR = ExecuteReader(gDBConnection1, CommandType.Text, sSQL)
        Try
        While swDR.Read
            ' Subitem order matters, because Edit reads subitem 0 as the id and Launch reads
            ' subitem 3 as the path.
            lviTemp = New ListViewItem(CStr(swDR("education_id")))
            lviTemp.SubItems.Add(swDR("description"))
            lviTemp.SubItems.Add(sNullToEmpty(swDR("status")))
            lviTemp.SubItems.Add(sNullToEmpty(swDR("launch_path")))
            Me.lvEducation.AddRow(lviTemp)
        End While
        Finally
            ' Closing in Finally releases the reader even if a row fails to load.
            swDR.Close()
        End Try
    End Sub

#End Region

#Region " Events "

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim frmEducation As New EducationEdit(0)
        ' Subscribing Populate lets the editor refresh this list; id 0 marks a new record.
        AddHandler frmEducation.Populate, AddressOf Me.Populate
        CenterMdiWindow(frmEducation)
        frmEducation.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If Me.lvEducation.SelectedItems.Count > 0 Then
            ' Only the first selected row is used, and its id text is converted with CInt.
            Dim frmEducation As New EducationEdit(CInt(Me.lvEducation.Items(Me.lvEducation.SelectedIndices(0)).SubItems(0).Text))
            CenterMdiWindow(frmEducation)
            AddHandler frmEducation.Populate, AddressOf Me.Populate
            frmEducation.Show()
        Else
            MessageBox.Show("Please select a row before pressing Edit")
        End If
    End Sub

    Private Sub lvEducation_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvEducation.DoubleClick
        Me.pbEdit.PerformClick()
    End Sub

#End Region

    Private Sub pbLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLaunch.Click
        If Me.lvEducation.SelectedItems.Count > 0 Then
            Dim sLaunchPath As String = Me.lvEducation.Items(Me.lvEducation.SelectedIndices(0)).SubItems(3).Text
            ' An empty path shows a message instead of starting a process, and with no selection
            ' nothing happens.
            If String.IsNullOrEmpty(sLaunchPath) Then
                MessageBox.Show("The selected row has no launch path")
            Else
                Process.Start(sLaunchPath)
            End If
        End If
    End Sub

    Private Sub pbExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbExternal.Click
        Dim frm As New melralin.solutions.chirowrite.administration.EducationResources
        CenterMdiWindow(frm)
        frm.Show()
    End Sub
End Class
