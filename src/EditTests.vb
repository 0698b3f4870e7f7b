' Edits the tests of one area, held in a grid ordered by sequence number. The constructor stores
' the area id and calls Populate, which rebuilds the grid and the area label from the database
' each time it runs. The up and down buttons swap a row's sequence number with its neighbour's
' directly in the database, then reload and reselect the moved test. SaveComplete writes each data
' row's active flag back as a status string.
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.globals.swglobals

Public Class EditTests
    ''' <summary>
    ''' Area id set once in the constructor and used in every query that Populate runs.
    ''' </summary>
    Private _ortho_area_id As Integer

    Public Sub New(ByVal orthoAreaId As Integer)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        bManualSave = True

        _ortho_area_id = orthoAreaId

        ' Passing 0 leaves no row selected, because Populate only selects when the row is not 0,
        ' the header row.
        Me.Populate(0)

    End Sub

    Private Sub Populate(ByVal row As Integer)

        Dim rReader As SqlClient.SqlDataReader
        Dim sSQL As String
        Dim new_row As C1.Win.C1FlexGrid.Row
        Dim backColorParameter As Color

        ' Cutting the grid back to the header row drops rows from an earlier load, so a reload
        ' after a move does not duplicate the tests.
        fgEditTests.Rows.Count = 1

        fgEditTests.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Spill
        fgEditTests.Styles.Add("Header")
        fgEditTests.Styles.Add("Normal")
        fgEditTests.Styles("Header").BackColor = Color.WhiteSmoke

        sSQL = "SELECT ortho_area_test_id, sequence_no, description, status FROM ortho_areas_tests WHERE ortho_area_id = " & _ortho_area_id & " ORDER BY sequence_no"
        rReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSQL)
        Do While rReader.Read
            new_row = fgEditTests.Rows.Add
            ' Column 0 holds the test id, column 1 the sequence number, column 2 the description
            ' and column 3 the active check box.
            fgEditTests.Item(new_row.Index, 0) = intNullToEmpty(rReader.Item("ortho_area_test_id"))
            fgEditTests.Item(new_row.Index, 1) = intNullToEmpty(rReader.Item("sequence_no"))
            fgEditTests.Item(new_row.Index, 2) = sNullToEmpty(rReader.Item("description"))
            ' Column 3 is set only when the status is "Active", so any other status leaves it
            ' unchecked.
            If sNullToEmpty(rReader.Item("status")) = "Active" Then fgEditTests.Item(new_row.Index, 3) = True
        Loop
        rReader.Close()


        sSQL = "SELECT description FROM ortho_areas WHERE ortho_area_id = " & _ortho_area_id & " "
        rReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSQL)
        ' If several rows come back the label keeps the last description, and if none come back
        ' the label is left unchanged.
        Do While rReader.Read
            SwLabelOrthoArea.Text = sNullToEmpty(rReader.Item("description"))
        Loop
        rReader.Close()

        ' Selects the description cell of the requested row, so the selection follows a moved
        ' test.
        If row <> 0 Then fgEditTests.Select(row, 2, True)


    End Sub

    Private Sub SaveEdit()
        Dim SQL As String
        Dim row As C1.Win.C1FlexGrid.Row
        Dim i As Integer
        Dim sStatus As String

        ' The counter starts at 1 so that the first row, the header, is skipped and every data row
        ' is written.
        i = 1
        Try
            For Each row In fgEditTests.Rows
                If i <> 1 Then

                    ' A checked cell is saved as "Active" and any other value as "InActive".
                    If Me.fgEditTests.Item(row.Index, 3) = True Then
                        sStatus = "Active"
                    Else : sStatus = "InActive"
                    End If

                    SQL = "UPDATE ortho_areas_tests " & _
                    "SET status = '" & sStatus & "'" & _
                    " WHERE ortho_area_test_id =  " & Me.fgEditTests.Item(row.Index, 0) & ""

                    dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, SQL)


                End If
                i = i + 1
            Next

        Catch ex As Exception

            GlobalErrorHandler(ex)

        End Try

    End Sub

    Public Overrides Function SaveComplete() As Boolean
        ' Failures inside SaveEdit go to GlobalErrorHandler and do not reach the caller.
        Call Me.SaveEdit()
    End Function

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim i, iOldOrder, iNewOrder As Integer
        Dim SQL As String

        ' Row 1 is the first data row, so it cannot move up. For example, if row 3 has sequence 30
        ' and row 2 has 20, row 3's test gets 20 and row 2's test gets 30, and then row 2 is
        ' selected.
        If Not fgEditTests.Selection.r1 = 1 Then
            i = 1
            iOldOrder = fgEditTests.Item(fgEditTests.Selection.r1, i)
            iNewOrder = fgEditTests.Item(fgEditTests.Selection.r1 - 1, i)


            SQL = "UPDATE ortho_areas_tests " & _
           "SET sequence_no = " & iNewOrder & "" & _
           " WHERE ortho_area_test_id =  " & Me.fgEditTests.Item(fgEditTests.Selection.r1, 0) & ""
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, SQL)

            SQL = "UPDATE ortho_areas_tests " & _
           "SET sequence_no = " & iOldOrder & "" & _
           " WHERE ortho_area_test_id =  " & Me.fgEditTests.Item(fgEditTests.Selection.r1 - 1, 0) & ""
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, SQL)


            Me.Populate(Me.fgEditTests.Selection.r1 - 1)

        End If

    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim i, iOldOrder, iNewOrder As Integer
        Dim SQL As String

        ' The last data row cannot move down. Otherwise the row swaps sequence numbers with the
        ' row below it, in the same way as a move up.
        If Not fgEditTests.Selection.r1 = fgEditTests.Rows.Count - 1 Then
            i = 1
            iOldOrder = fgEditTests.Item(fgEditTests.Selection.r1, i)
            iNewOrder = fgEditTests.Item(fgEditTests.Selection.r1 + 1, i)


            SQL = "UPDATE ortho_areas_tests " & _
           "SET sequence_no = " & iNewOrder & "" & _
           " WHERE ortho_area_test_id =  " & Me.fgEditTests.Item(fgEditTests.Selection.r1, 0) & ""
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, SQL)

            SQL = "UPDATE ortho_areas_tests " & _
           "SET sequence_no = " & iOldOrder & "" & _
           " WHERE ortho_area_test_id =  " & Me.fgEditTests.Item(fgEditTests.Selection.r1 + 1, 0) & ""
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, SQL)


            ' The argument is computed before Populate clears the grid, so it still uses the old
            ' selection plus one.
            Me.Populate(Me.fgEditTests.Selection.r1 + 1)

        End If
    End Sub
End Class
