Imports System.Data.SqlClient
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports Melralin.Solutions.globals.swglobals

Public Class ImageAreaOptionCopy
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard
    ''' <summary>
    ''' Keeps image_areas_id in the same order as both lists' items, so a list's SelectedIndex gives
    ''' the matching area id.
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

    ''' <summary>
    ''' Each call adds the rows again, because nothing clears either list first.
    ''' </summary>
    Public Sub Populate()
        Dim sSql As String
        Dim rdr As SqlDataReader
        ' Sorts by description only, the second column, so each body side's areas are mixed
        ' together.
        sSql = "select image_areas_id, description, body_side " & _
                    "from image_areas where image_id = 1 " & _
                    "order by 2"
        rdr = ExecuteReader(gDBConnection1, CommandType.Text, sSql)
        While rdr.Read
            cmbFrom.Items.Add(sNullToEmpty(rdr("body_side")) & " - " & sNullToEmpty(rdr("description")))
            cmbTo.Items.Add(sNullToEmpty(rdr("body_side")) & " - " & sNullToEmpty(rdr("description")))
            ImageAreasId.Add(rdr("image_areas_id"))
        End While
        rdr.Close()
    End Sub

    Private Sub pbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCopy.Click

    End Sub
End Class
