Imports System.Data.SqlClient
Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

Namespace Global.melralin.solutions.chirowrite.administration

    ' The external education resources: the education rows with external_source 'Y', which Education leaves out.
    Public Class EducationResources
        Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

        ''' <summary>
        ''' Loads the list at construction and selects the first row, so Edit and Launch have a row
        ''' to act on straight away.
        ''' </summary>
        Public Sub New()
            Me.InitializeComponent()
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

            ' Clearing first lets the editor's Populate event call this again without duplicating
            ' rows.
            Me.lvEducation.Items.Clear()
            ' Column order matters: the id lands in subitem 0 and the launch path in subitem 3,
            ' which pbEdit_Click and pbLaunch_Click read by index.
            swDR = ExecuteReader(gDBConnection1, CommandType.Text, "select education_id, description, status, launch_path " & _
                "from education where external_source = 'Y' order by status, description")
            While swDR.Read
                lviTemp = New ListViewItem(CStr(swDR("education_id")))
                lviTemp.SubItems.Add(sNullToEmpty(swDR("description")))
                lviTemp.SubItems.Add(sNullToEmpty(swDR("status")))
                lviTemp.SubItems.Add(sNullToEmpty(swDR("launch_path")))
                Me.lvEducation.AddRow(lviTemp)
            End While
            swDR.Close()
        End Sub

        Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
            If Me.lvEducation.SelectedItems.Count > 0 Then
                Dim frmEducation As New administration2.EducationEdit(CInt(Me.lvEducation.Items(Me.lvEducation.SelectedIndices(0)).SubItems(0).Text))
                CenterMdiWindow(frmEducation)
                ' When the editor raises Populate, this list reloads to show the saved changes.
                AddHandler frmEducation.Populate, AddressOf Me.Populate
                frmEducation.Show()
            Else
                MessageBox.Show("Please select a row before pressing Edit")
            End If
        End Sub

        ''' <summary>
        ''' Double-clicking goes through the Edit button, so both routes share its selection check.
        ''' </summary>
        Private Sub lvEducation_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvEducation.DoubleClick
            Me.pbEdit.PerformClick()
        End Sub

        Private Sub pbLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLaunch.Click
            ' With no row selected this does nothing, unlike Edit, which shows a message.
            If Me.lvEducation.SelectedItems.Count > 0 Then
                Dim sLaunchPath As String = Me.lvEducation.Items(Me.lvEducation.SelectedIndices(0)).SubItems(3).Text
                ' An empty or null path is reported rather than passed to Process.Start.
                If String.IsNullOrEmpty(sLaunchPath) Then
                    MessageBox.Show("The selected row has no launch path")
                Else
                    ' The path goes to Process.Start as it is, so it can name a program or a
                    ' document to open.
                    Process.Start(sLaunchPath)
                End If
            End If
        End Sub
    End Class

End Namespace
