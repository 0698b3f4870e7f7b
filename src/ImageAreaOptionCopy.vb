' Copies the options attached to one image area of image 1 onto another area. On construction,
' every area is loaded into two combo boxes and into a parallel list of ids, so a selected index
' gives the area id at the same position. The Copy handler reads the source area's options into
' three parallel lists. It then inserts each option under the target area and duplicates that
' option's type rows.
Imports System.Data.SqlClient
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports Melralin.Solutions.globals.swglobals

Public Class ImageAreaOptionCopy
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    ''' <summary>
    ''' Area ids in the same order as the entries of both combo boxes. A selected index is the only
    ''' link from a choice to a database id, so all three must be filled together.
    ''' </summary>
    Dim ImageAreasId As New ArrayList

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Populate()
    End Sub

#End Region

    Public Sub Populate()
        Dim sSql As String
        Dim rdr As SqlDataReader
        sSql = "select image_areas_id, description, body_side " & _
                    "from image_areas where image_id = 1 " & _
                    "order by 2"
        ' "order by 2" sorts by description, the second selected column, so both combo boxes and
        ' the id list share that order.
        rdr = ExecuteReader(gDBConnection1, CommandType.Text, sSql)
        While rdr.Read
            cmbFrom.Items.Add(sNullToEmpty(rdr("body_side")) & " - " & sNullToEmpty(rdr("description")))
            cmbTo.Items.Add(sNullToEmpty(rdr("body_side")) & " - " & sNullToEmpty(rdr("description")))
            ImageAreasId.Add(rdr("image_areas_id"))
        End While
        rdr.Close()
    End Sub

    Private Sub pbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCopy.Click
        ' Both areas must be chosen, but the same area may be picked for From and To.
        If cmbFrom.SelectedIndex < 0 Or cmbTo.SelectedIndex < 0 Then
            MessageBox.Show("Please select a From and a To area before pressing Copy")
            Exit Sub
        End If
        Try
            ' The From area's options are read first, so the connection is free for the inserts.
            Dim OptionIds As New ArrayList
            Dim Descriptions As New ArrayList
            Dim OptionTypes As New ArrayList
            Dim rdr As SqlDataReader
            rdr = ExecuteReader(gDBConnection1, CommandType.Text, "select option_id, description, option_type from image_areas_options where image_id = 1 and image_areas_id = @from_id", _
                                New SqlParameter("@from_id", ImageAreasId(cmbFrom.SelectedIndex)))
            While rdr.Read
                OptionIds.Add(rdr("option_id"))
                Descriptions.Add(rdr("description"))
                OptionTypes.Add(rdr("option_type"))
            End While
            rdr.Close()
            ' Each option gets a new option_id in the To area and keeps its option types in their order.
            For i As Integer = 0 To OptionIds.Count - 1
                ' A fresh key is fetched for each option inside the loop, once per copied row.
                Dim nOptionId As Integer = GetKey("image_areas_options", "option_id")
                ExecuteNonQuery(gDBConnection1, CommandType.Text, "insert into image_areas_options (image_id, image_areas_id, option_id, description, option_type) values (1, @to_id, @option_id, @description, @option_type)", _
                                New SqlParameter("@to_id", ImageAreasId(cmbTo.SelectedIndex)), New SqlParameter("@option_id", nOptionId), _
                                New SqlParameter("@description", Descriptions(i)), New SqlParameter("@option_type", OptionTypes(i)))
                ' Each type row of the source option is re-inserted unchanged except for
                ' option_id, with row_version set to 1.
                ExecuteNonQuery(gDBConnection1, CommandType.Text, "insert into image_areas_options_types (option_id, option_type_id, sequence_no, row_version) " & _
                                "select @option_id, option_type_id, sequence_no, 1 from image_areas_options_types where option_id = @from_option_id", _
                                New SqlParameter("@option_id", nOptionId), New SqlParameter("@from_option_id", OptionIds(i)))
            Next
            ' Reports the number of source options read, which is zero if the From area has none.
            MessageBox.Show(OptionIds.Count.ToString & " option(s) copied.")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
