' The prognosis phrases list: one row per phrase, plus one per type that has none, as its siblings
' IntroductionPhrases and EndingPhrases list theirs.
Public Class PrognosisPhrases
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The phrase list is filled before the first row is selected below.
        Populate()

        ' The first row is selected only if Populate found at least one row.
        If lvPrognosisPhrases.Items.Count > 0 Then
            lvPrognosisPhrases.Focus()
            lvPrognosisPhrases.Items(0).Selected = True
            lvPrognosisPhrases.Select()
        End If

    End Sub

    Public Sub Populate()
        ' Clearing first lets PrognosisPhrasesEdit and PrognosisTypes call Populate repeatedly
        ' without duplicating rows.
        lvPrognosisPhrases.Items.Clear()

        Dim dr As SqlClient.SqlDataReader
        Dim sSQL As String
        Dim objLV As ListViewItem

        ' Types with no phrases come in with a null id, so they still appear.
        sSQL = "select prognosis_id, b.description, b.prognosis_type_id "
        ' The first half of the union gives one row per phrase, joined to its type. The second
        ' half gives one row for each type that has no phrase. For example, a type with two
        ' phrases yields two rows with ids, and a type with none yields one row with a null id.
        sSQL &= "from prognosis_phrases a, prognosis_types b "
        sSQL &= "where a.prognosis_type_id = b.prognosis_type_id "
        sSQL &= "union all "
        sSQL &= "select null, description, prognosis_type_id "
        sSQL &= "from prognosis_types a "
        sSQL &= "where not exists (select * from prognosis_phrases b where a.prognosis_type_id = b.prognosis_type_id) "
        ' "order by 2" sorts on the type description across both halves, so a phraseless type
        ' falls among the other types alphabetically.
        sSQL &= "order by 2"

        dr = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(globals.swglobals.gDBConnection1, Data.CommandType.Text, sSQL)
        Try

        While dr.Read()
            ' The null id of a phraseless type goes through intNullToEmpty before CStr, because
            ' CStr on a DBNull value would throw.
            objLV = New ListViewItem(CStr(globals.swglobals.intNullToEmpty(dr.Item("prognosis_id"))))
            objLV.SubItems.Add(CStr(dr("prognosis_type_id")))
            objLV.SubItems.Add(CStr(dr("description")))
            lvPrognosisPhrases.AddRow(objLV)
        End While
        Finally
            ' The reader is closed in Finally, so gDBConnection1 is freed even if a read or
            ' conversion throws partway through the rows.
            dr.Close()
        End Try
    End Sub

    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        ' Without this check, SelectedIndices(0) below would throw when nothing is selected.
        If lvPrognosisPhrases.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        ' Sub-items are id, type id, description; the editor takes id, description, type id.
        Dim frmPrognosisPhrasesEdit As New PrognosisPhrasesEdit(CInt(lvPrognosisPhrases.Items(lvPrognosisPhrases.SelectedIndices(0)).SubItems(0).Text), _
                                                                lvPrognosisPhrases.Items(lvPrognosisPhrases.SelectedIndices(0)).SubItems(2).Text, _
                                                                CInt(lvPrognosisPhrases.Items(lvPrognosisPhrases.SelectedIndices(0)).SubItems(1).Text))

        melralin.solutions.globals.swglobals.CenterMdiWindow(frmPrognosisPhrasesEdit)
        ' The editor raises Populate after its changes, and this handler then reloads the list.
        AddHandler frmPrognosisPhrasesEdit.Populate, AddressOf Me.Populate
        frmPrognosisPhrasesEdit.Show()
    End Sub

    Private Sub lvPrognosisPhrases_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPrognosisPhrases.DoubleClick
        pbEdit.PerformClick()
    End Sub

    Private Sub pbTypes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbTypes.Click

        Dim frmPrognosisTypes As New PrognosisTypes()
        melralin.solutions.globals.swglobals.CenterMdiWindow(frmPrognosisTypes)

        ' PrognosisTypes raises PopulatePhrases when types change. This list shows phraseless
        ' types as rows, so it reloads then.
        AddHandler frmPrognosisTypes.PopulatePhrases, AddressOf Me.Populate
        frmPrognosisTypes.Show()

    End Sub
End Class
