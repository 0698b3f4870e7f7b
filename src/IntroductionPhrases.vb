''' <summary>
''' Lists introduction phrases with their types, plus one row for each type that has no phrase, and
''' opens the phrase and type editors from that list. The constructor fills the list through
''' Populate and then selects the first row. The Edit button, or a double-click on a row, passes the
''' selected row's values to IntroductionPhrasesEdit. Populate is hooked to an event on both child
''' forms, so the list is reloaded from the database whenever either form raises that event.
''' </summary>
Public Class IntroductionPhrases
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Populate()


        ' This guard is needed because Items(0) would fail on an empty list.
        If lvIntroductionPhrases.Items.Count > 0 Then
            lvIntroductionPhrases.Focus()
            lvIntroductionPhrases.Items(0).Selected = True
            lvIntroductionPhrases.Select()
        End If

    End Sub

    Public Sub Populate()
        ' Clearing first makes each reload, including those raised by child forms, replace the
        ' rows rather than append to them.
        lvIntroductionPhrases.Items.Clear()

        Dim dr As SqlClient.SqlDataReader
        Dim sSQL As String
        Dim objLV As ListViewItem
        Dim intCount As Integer

        ' The second half of the union adds a row with a null id for every type that has no
        ' phrase, so such types still appear; "order by 2" sorts all rows by type description.
        sSQL = "select Introduction_id, b.description, b.introduction_type_id "
        sSQL &= "from Introduction_phrases a, introduction_types b "
        sSQL &= "where a.introduction_type_id = b.introduction_type_id "
        sSQL &= "union all "
        sSQL &= "select null, description, introduction_type_id "
        sSQL &= "from introduction_types a "
        sSQL &= "where not exists (select * from Introduction_phrases b where a.introduction_type_id = b.introduction_type_id) "
        sSQL &= "order by 2"

        dr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, Data.CommandType.Text, sSQL)
        Try

        While dr.Read()
            ' Column 0 holds the phrase id, column 1 the type id and column 2 the description, and
            ' pbEdit_Click reads them by these indices; the null ids from the union go through
            ' intNullToEmpty.
            objLV = New ListViewItem(globals.swglobals.intNullToEmpty(dr.Item("Introduction_id")))
            objLV.SubItems.Add(dr("introduction_type_id"))
            objLV.SubItems.Add(dr("description"))
            lvIntroductionPhrases.AddRow(objLV)
        End While
        Finally
            ' Closing in Finally releases the reader even if filling the list throws.
            dr.Close()
        End Try
    End Sub

    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        If lvIntroductionPhrases.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' The arguments are passed in the order id, description, type id, which is not the column
        ' order.
        Dim frmIntroductionPhrasesEdit As New IntroductionPhrasesEdit(lvIntroductionPhrases.Items(lvIntroductionPhrases.SelectedIndices(0)).SubItems(0).Text, _
                                                                      lvIntroductionPhrases.Items(lvIntroductionPhrases.SelectedIndices(0)).SubItems(2).Text, _
                                                                      lvIntroductionPhrases.Items(lvIntroductionPhrases.SelectedIndices(0)).SubItems(1).Text)

        Melralin.solutions.globals.swglobals.CenterMdiWindow(frmIntroductionPhrasesEdit)
        ' When the edit form raises its Populate event, this list is reloaded.
        AddHandler frmIntroductionPhrasesEdit.Populate, AddressOf Me.Populate
        frmIntroductionPhrasesEdit.Show()
    End Sub

    Private Sub lvIntroductionPhrases_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIntroductionPhrases.DoubleClick
        ' Reuses the Edit button's handler, including its no-selection check.
        pbEdit.PerformClick()
    End Sub

    Private Sub pbTypes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbTypes.Click

        Dim frmIntroductionTypes As New IntroductionTypes()
        Melralin.solutions.globals.swglobals.CenterMdiWindow(frmIntroductionTypes)

        ' Reloading here matters because a type added without phrases shows up as a row through
        ' the union in Populate.
        AddHandler frmIntroductionTypes.PopulatePhrases, AddressOf Me.Populate
        frmIntroductionTypes.Show()

    End Sub
End Class
