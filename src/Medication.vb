' Shows every record of the medications table in a flex grid, one row per record ordered by
' medication name, and opens a MedicationEdit form for a new or selected record. PopulateGrid
' clears and refills the grid. It runs once from the constructor and again whenever an edit form
' raises its PopulateGrid event, because both the New and Edit handlers subscribe to it. Column 0
' holds the record id, which Edit reads back to open the matching record.
Imports melralin.solutions.globals.swglobals
Imports melralin.solutions.swdbhelper

Public Class Medication
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PopulateGrid()
    End Sub

    Public Sub PopulateGrid()
        Dim drMedicationList As SqlClient.SqlDataReader

        Dim drow As C1.Win.C1FlexGrid.Row
        Dim sqlstring As String
        Dim myItem As ListViewItem
        Dim i As Integer
        Dim myStrength As String = ""
        Dim myDose As String = ""

        ' Keeps row 0, the header, and removes all data rows so a refresh does not duplicate
        ' records. With only the header present, the count is zero and nothing is removed.
        fgMedicationList.Rows.RemoveRange(1, fgMedicationList.Rows.Count - 1)

        sqlstring = "select medications_id, rxcui , medication , dose , form ,route, frequency, status, generic_name, strength_value, strength_unit, dose_unit from medications  order by medication "
        drMedicationList = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sqlstring)
        While drMedicationList.Read
            drow = fgMedicationList.Rows.Add
            ' Reset on each record so one row's strength or dose cannot carry over into the next.
            myStrength = ""
            myDose = ""
            ' Value and unit are joined with a space, for example "500" and "mg" give "500 mg". If
            ' only one is present, it is used alone; if neither is, the field stays empty.
            If sNullToEmpty(drMedicationList("strength_value")) <> "" Then
                If sNullToEmpty(drMedicationList("strength_unit")) <> "" Then
                    myStrength = sNullToEmpty(drMedicationList("strength_value")) & " " & sNullToEmpty(drMedicationList("strength_unit"))
                Else
                    myStrength = sNullToEmpty(drMedicationList("strength_value"))
                End If
            Else
                If sNullToEmpty(drMedicationList("strength_unit")) <> "" Then
                    myStrength = sNullToEmpty(drMedicationList("strength_unit"))
                End If
            End If

            ' Uses the same value-and-unit rule as strength, applied to dose and dose_unit.
            If sNullToEmpty(drMedicationList("dose")) <> "" Then
                If sNullToEmpty(drMedicationList("dose_unit")) <> "" Then
                    myDose = sNullToEmpty(drMedicationList("dose")) & " " & sNullToEmpty(drMedicationList("dose_unit"))
                Else
                    myDose = sNullToEmpty(drMedicationList("dose"))
                End If
            Else
                If sNullToEmpty(drMedicationList("dose_unit")) <> "" Then
                    myDose = sNullToEmpty(drMedicationList("dose_unit"))
                End If
            End If
            ' The id is stored as text; pbEdit_Click converts it back to Integer.
            drow.Item(0) = CType(drMedicationList("medications_id"), String)
            drow.Item(1) = drMedicationList("rxcui")
            drow.Item(2) = drMedicationList("medication")
            drow.Item(3) = myStrength
            drow.Item(4) = myDose

            drow.Item(5) = drMedicationList("form")
            drow.Item(6) = drMedicationList("route")
            drow.Item(7) = drMedicationList("frequency")
            drow.Item(8) = drMedicationList("status")
            drow.Item(9) = drMedicationList("generic_name")

            ' ADD INFO TO MEDICATION COLUMN
            ' Medication - generic_name
            ' RxNorm
            If Not drMedicationList.IsDBNull(8) Then
                ' Ordinal 8 is generic_name by its position in the select list, so reordering that
                ' list breaks this check.
                drow.Item(2) = drow.Item(2) + " - " + "(" + CStr(drMedicationList("generic_name")) + ")"
            End If
            ' Ordinal 1 is rxcui. The code goes on a new line, which the word wrap below makes
            ' visible.
            If Not drMedicationList.IsDBNull(1) Then
                drow.Item(2) = drow.Item(2) + vbCrLf + "RxNorm Code: " + CStr(drMedicationList("rxcui"))
            End If

            ' Set inside the loop, so rows are resized again after each record is added.
            fgMedicationList.Styles.Normal.WordWrap = True
            fgMedicationList.AutoSizeRows()
        End While
        drMedicationList.Close()
    End Sub

    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim myMed As MedicationEdit

        ' Passes 0 instead of a grid id, and subscribes the refresh so this list can be reloaded
        ' from the edit form.
        myMed = New MedicationEdit(0)
        AddHandler myMed.PopulateGrid, AddressOf PopulateGrid
        CenterMdiWindow(myMed)
        myMed.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim myMed As MedicationEdit
        ' Row 0 is the header, so only a data row counts as a selection.
        If fgMedicationList.Row > 0 Then
            myMed = New MedicationEdit(CType(fgMedicationList(fgMedicationList.Row, 0), Integer))
            CenterMdiWindow(myMed)
            AddHandler myMed.PopulateGrid, AddressOf PopulateGrid
            myMed.Show()
        Else
            MessageBox.Show("Please choose a row before pressing Edit")
        End If
    End Sub

    Private Sub fgMedicationList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgMedicationList.DoubleClick
        ' Reuses the Edit handler, including its no-row message.
        pbEdit.PerformClick()

    End Sub
End Class
