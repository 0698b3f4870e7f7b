' Lists rooms from the database and, depending on the patient id given to the constructor, either
' opens an editor for the chosen room or assigns it to that patient's check-in. Editors opened
' here are wired to Populate through their Populate event, so the list reloads after they save.
' Assignment writes the room id, raises PopulateCheckin and closes the form.
Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

Public Class Rooms
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    Dim _PatientId As Integer

    Public Event PopulateCheckin()

    Public Sub New(ByVal PatientId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Populate()
        ' The list is sorted by room code, so the last row, which gets preselected, has the
        ' highest code.
        If lvRooms.Items.Count > 0 Then
            lvRooms.Focus()
            lvRooms.Items(lvRooms.Items.Count - 1).Selected = True
            lvRooms.Select()
        End If
        _PatientId = PatientId
        ' A positive id switches to select mode: New is hidden and the Edit button becomes Select.
        If PatientId > 0 Then
            pbNew.Visible = False
            pbEdit.Text = "Select"
            Me.Text = "Select Room"
        End If
    End Sub

    Public Sub Populate()
        lvRooms.Items.Clear()
        Dim strSql As String
        Dim myitem As ListViewItem
        strSql = "select room_id, room_code, description from rooms order by 2"
        Dim r As SqlClient.SqlDataReader
        r = ExecuteReader(gDBConnection1, CommandType.Text, strSql)
        Try
        While r.Read
            ' The first column holds room_id as text; both branches of pbEdit_Click parse it back
            ' with CInt.
            myitem = New ListViewItem(CStr(r("room_id")))
            myitem.SubItems.Add(r("room_code"))
            myitem.SubItems.Add(r("description"))
            lvRooms.AddRow(myitem)
        End While
        Finally
            ' The Finally closes the reader even when adding a row throws.
            r.Close()
        End Try
    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim myroomsedit As RoomsEdit
        myroomsedit = New RoomsEdit(0)
        AddHandler myroomsedit.Populate, New RoomsEdit.PopulateEventHandler(AddressOf Me.Populate)
        CenterMdiWindow(myroomsedit)
        myroomsedit.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        ' Zero means edit mode; any other id takes the assignment branch.
        If _PatientId = 0 Then
            If lvRooms.SelectedItems.Count <= 0 Then
                MessageBox.Show("Please select a row before pressing Edit")
                Exit Sub
            End If
            Dim myroomsedit As RoomsEdit
            myroomsedit = New RoomsEdit(CInt(lvRooms.Items(lvRooms.SelectedIndices(0)).SubItems(0).Text))
            CenterMdiWindow(myroomsedit)
            AddHandler myroomsedit.Populate, New RoomsEdit.PopulateEventHandler(AddressOf Me.Populate)
            myroomsedit.Show()
        Else
            If lvRooms.SelectedItems.Count <= 0 Then
                MessageBox.Show("Please select a row before pressing Select")
                Exit Sub
            End If
            Dim str As String
            ' Every checked_in row with this patient_id gets the selected room.
            str = "update checked_in set room_id = " & CInt(lvRooms.Items(lvRooms.SelectedIndices(0)).SubItems(0).Text).ToString & " where patient_id = " & _PatientId.ToString
            ExecuteNonQuery(gDBConnection1, CommandType.Text, str)
            RaiseEvent PopulateCheckin()
            Me.Close()
        End If
    End Sub

    Private Sub lvRooms_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvRooms.DoubleClick
        ' Double-click follows the same path as the button, so it edits or selects depending on
        ' the mode.
        pbEdit.PerformClick()
    End Sub

End Class
