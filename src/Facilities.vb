' Lists facility records from external_entities in the fgFacilities grid and opens FacilitiesEdit
' windows from it. LoadComplete fills the grid once, and each edit window's updateFacilities event
' is wired to RePopulateFacilities, which clears the data rows and reloads them.
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports Melralin.Solutions.globals.swglobals

Public Class Facilities
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        PopulateFacilities()
    End Function
    Public Sub PopulateFacilities()
        Dim srow As C1.Win.C1FlexGrid.Row
        Dim sSQL = "SELECT facility_id, facility_name, facility_app, facility_code, facility_description FROM external_entities"
        Dim myreader As System.Data.SqlClient.SqlDataReader = ExecuteReader(gDBConnection1, CommandType.Text, sSQL)
        While myreader.Read()
            srow = fgFacilities.Rows.Add
            ' Column 0 keeps the id that pbEdit_Click reads back to open the chosen record.
            srow(0) = intNullToEmpty(myreader("facility_id"))
            srow(1) = sNullToEmpty(myreader("facility_name"))
            srow(2) = sNullToEmpty(myreader("facility_description"))
        End While

        myreader.Close()
        ' Wrapping is set before AutoSizeRows so row heights grow to fit long descriptions.
        Me.fgFacilities.Styles.Normal.WordWrap = True
        Me.fgFacilities.AutoSizeRows()
    End Sub
    Public Sub RePopulateFacilities()
        ' Removes rows from index 1 onward, so header row 0 stays; with only the header, the count
        ' is 0 and nothing is removed.
        fgFacilities.Rows.RemoveRange(1, fgFacilities.Rows.Count - 1)
        PopulateFacilities()
    End Sub
    Private Sub pbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim newFacility As New FacilitiesEdit(0)
        CenterMdiWindow(newFacility)
        newFacility.Show()
        AddHandler newFacility.updateFacilities, AddressOf RePopulateFacilities
    End Sub

    Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        ' RowSel 0 is the header row, so edit needs a selected data row.
        If fgFacilities.RowSel > 0 Then
            Dim vforms As New FacilitiesEdit(CInt(fgFacilities(fgFacilities.RowSel, 0)))
            CenterMdiWindow(vforms)
            vforms.Show()
            AddHandler vforms.updateFacilities, AddressOf RePopulateFacilities
        End If
    End Sub

End Class
