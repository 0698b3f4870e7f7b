Imports Melralin.Solutions.globals.swglobals
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports System.Data.SqlClient

''' <summary>
''' Lists each daily living area of the base language against every other language, with a Y/N flag
''' showing whether a translation exists; Config opens DailyLivingEdit for the chosen pair.
''' </summary>
Public Class DailyLivingTranslations

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Populate()

        If lvLanguages.Items.Count > 0 Then
            lvLanguages.Focus()
            lvLanguages.Items(0).Selected = True
            lvLanguages.Select()
        End If

    End Sub

    Public Sub Populate()
        Dim dr As SqlDataReader
        Dim sSql As String
        Dim lvItem As ListViewItem

        lvLanguages.Items.Clear()

        ' The area's name is its first statement in language 1.
        sSql = "select a.dla_id, a.screen_id, b.language_id, a.statement_1, b.description, " & _
               "(select count(*) from daily_living_text c where c.dla_id = a.dla_id and c.screen_id = a.screen_id and c.language_id = b.language_id) " & _
               "from daily_living_text a, language b where a.language_id = 1 and b.language_id <> 1 order by 4, 5"
        dr = ExecuteReader(gDBConnection1, CommandType.Text, sSql)
        Do While dr.Read()
            ' The ids go in the three zero-width columns, where pbConfig_Click reads them back.
            lvItem = New ListViewItem(CStr(dr(0)))
            lvItem.SubItems.Add(CStr(dr(1)))
            lvItem.SubItems.Add(CStr(dr(2)))
            lvItem.SubItems.Add(sNullToEmpty(dr(3)))
            lvItem.SubItems.Add(sNullToEmpty(dr(4)))
            lvItem.SubItems.Add(If(intNullToEmpty(dr(5)) > 0, "Y", "N"))
            lvLanguages.AddRow(lvItem)
        Loop
        dr.Close()
    End Sub

    Private Sub pbConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConfig.Click
        If lvLanguages.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            Dim row As ListViewItem = lvLanguages.Items(lvLanguages.SelectedIndices(0))
            ' Origin 1 edits daily_living_text.
            Dim frmEdit As New DailyLivingEdit(CInt(row.SubItems(0).Text), row.SubItems(3).Text, 1, CInt(row.SubItems(2).Text), _
                row.SubItems(4).Text, CInt(row.SubItems(1).Text))
            CenterMdiWindow(frmEdit)
            ' When the editor raises Populate, this list reloads and shows the new Y/N state.
            AddHandler frmEdit.Populate, AddressOf Populate
            frmEdit.Show()
        End If
    End Sub

    Private Sub lvLanguages_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvLanguages.DoubleClick
        pbConfig.PerformClick()
    End Sub

End Class
