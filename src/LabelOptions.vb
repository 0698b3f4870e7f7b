' Shows the label_options rows in lvLabels ordered by seq_no, and lets the user add, edit, map or
' reorder them. Populate is the one refresh routine: the constructor calls it, Up and Down call it
' after writing to the database, and each LabelOptionsEdit form calls it back through its Populate
' event. Rows stay in seq_no order, so a row's list position matches its place in the sequence,
' and reordering swaps seq_no values between neighbouring rows.
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.swdbhelper.dbhelper
Imports melralin.solutions.globals.swglobals

Public Class LabelOptions
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard


#Region " Windows Form Designer generated code "


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' InitializeComponent must run first because Populate fills lvLabels. Selecting the first
        ' row gives Edit, Mapping, Up and Down a row to act on.
        Call Populate()
        If lvLabels.Items.Count > 0 Then
            lvLabels.Focus()
            lvLabels.Items(0).Selected = True
            lvLabels.Select()
        End If

    End Sub


#End Region

    Public Sub Populate()
        ' Clearing first lets Populate work as a refresh without duplicating rows. Column order is
        ' id, label id, description, seq_no, and the handlers below read SubItems(0) to
        ' SubItems(3) by these positions.
        lvLabels.Items.Clear()
        Dim myReader As SqlClient.SqlDataReader
        Dim myItem As ListViewItem
        Dim query As String = "select label_option_id, label_id, description, seq_no from label_options order by seq_no "
        myReader = ExecuteReader(gDBConnection1, CommandType.Text, query)
        While myReader.Read
            myItem = New ListViewItem(CStr(myReader("label_option_id")))
            myItem.SubItems.Add(CStr(myReader("label_id")))
            myItem.SubItems.Add(sNullToEmpty(myReader("description")))
            myItem.SubItems.Add(CStr(intNullToEmpty(myReader("seq_no"))))
            lvLabels.AddRow(myItem)
        End While
        myReader.Close()
    End Sub

    ''' <summary>
    ''' New passes id 0 to LabelOptionsEdit and subscribes Populate to its Populate event, so the
    ''' list can reload when that form raises it.
    ''' </summary>
    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim frm As New LabelOptionsEdit(0)
        AddHandler frm.Populate, AddressOf Populate
        Call CenterMdiWindow(frm)
        frm.Show()

    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvLabels.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            ' SubItems(0) holds label_option_id, which picks the row the edit form opens.
            Dim frm = New LabelOptionsEdit(CType(lvLabels.Items(lvLabels.SelectedIndices(0)).SubItems(0).Text, Int32))
            Call CenterMdiWindow(frm)
            AddHandler frm.Populate, AddressOf Populate
            frm.Show()
        End If
    End Sub

    Private Sub lvLabels_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvLabels.DoubleClick
        pbEdit.PerformClick()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click

        If lvLabels.Items.Count > 0 Then
            If lvLabels.SelectedItems.Count > 0 Then
                Dim labelId As Int32
                Dim x As Int32 = lvLabels.SelectedIndices(0)
                labelId = CType(lvLabels.SelectedItems(0).Text, Int32)
                ' The top row has no neighbour above, so nothing changes.
                If x = 0 Then
                    Exit Sub
                Else
                    Dim aboveId As Int32 = lvLabels.Items(x - 1).Text

                    Dim seq As Int32 = CType(lvLabels.Items(x).SubItems(3).Text, Int32)
                    Dim aboveSeq As Int32 = CType(lvLabels.Items(x - 1).SubItems(3).Text, Int32)

                    Try

                        ' Swaps seq_no with the row above. For example, with the selected row at
                        ' index 2 with seq 30 and the row above with seq 20, the selected row gets
                        ' 20 and the other gets 30.
                        Dim sql As String = "update label_options set seq_no = " & aboveSeq.ToString & " where label_option_id = " & labelId.ToString
                        dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                        sql = "update label_options set seq_no = " & seq.ToString & " where label_option_id = " & aboveId.ToString
                        dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                    Catch ex As Exception
                        GlobalErrorHandler(ex)
                    End Try
                    ' Populate re-sorts by seq_no, so the moved row now sits at x - 1 and is
                    ' selected there.
                    Call Populate()
                    lvLabels.Focus()
                    lvLabels.Items(x - 1).Selected = True

                End If
            End If

        End If


    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click

        If lvLabels.Items.Count > 0 Then
            If lvLabels.SelectedItems.Count > 0 Then
                Dim labelId As Int32
                Dim x As Int32 = lvLabels.SelectedIndices(0)
                labelId = CType(lvLabels.SelectedItems(0).Text, Int32)
                ' The last row has no neighbour below to swap with.
                If x = lvLabels.Items.Count - 1 Then
                    Exit Sub
                Else
                    Dim belowId As Int32 = lvLabels.Items(x + 1).Text

                    Dim seq As Int32 = CType(lvLabels.Items(x).SubItems(3).Text, Int32)
                    Dim belowSeq As Int32 = CType(lvLabels.Items(x + 1).SubItems(3).Text, Int32)

                    Try

                        ' Mirrors btnUp: the selected row takes the lower neighbour's seq_no and
                        ' the neighbour takes the selected row's, so after the reload the row
                        ' appears at x + 1.
                        Dim sql As String = "update label_options set seq_no = " & belowSeq.ToString & " where label_option_id = " & labelId.ToString
                        dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                        sql = "update label_options set seq_no = " & seq.ToString & " where label_option_id = " & belowId.ToString
                        dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                    Catch ex As Exception
                        GlobalErrorHandler(ex)
                    End Try
                    Call Populate()
                    lvLabels.Focus()
                    lvLabels.Items(x + 1).Selected = True

                End If
            End If

        End If

    End Sub

    Private Sub pbMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMapping.Click
        If lvLabels.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            ' Passes label_option_id, label_id and description from columns 0 to 2 of the selected
            ' row. Unlike Edit, this form is not wired to Populate.
            Dim frm = New LabelOptionsMapping(CType(lvLabels.Items(lvLabels.SelectedIndices(0)).SubItems(0).Text, Int32), CType(lvLabels.Items(lvLabels.SelectedIndices(0)).SubItems(1).Text, Int32), lvLabels.Items(lvLabels.SelectedIndices(0)).SubItems(2).Text)
            Call CenterMdiWindow(frm)
            frm.Show()
        End If
    End Sub
End Class
