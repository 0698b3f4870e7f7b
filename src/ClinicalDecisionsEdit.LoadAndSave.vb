' Loads, edits and saves a clinical decision or reminder rule on a form derived from the standard
' save form, overriding its LoadComplete, GetNewKey, ValidateForm, SaveBegin and SaveComplete
' hooks. For an existing rule, the Load handler fills the medication, lab, query code and allergy
' lists from child tables keyed by the decision id in txtDecisionId. The available diagnosis codes
' grid is rebuilt from the database whenever the category or a filter box changes. After each
' rebuild, hideDuplicates drops any code whose description already appears in the query codes
' grid. On save, every child row for the decision id is deleted and reinserted from the current
' lists and grid, and UpdateDecisionList is raised.
Imports System.Data.SqlClient
Imports melralin.solutions.globals.swglobals
Imports melralin.solutions.swdbhelper

Partial Public Class ClinicalDecisionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region " Declarations "

#End Region

    ''' <summary>
    ''' Builds the category combo and the available codes grid, then sets bLoadComplete. For a new
    ''' rule only, it sets both date pickers to short format and to today.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        Me.fgAvailableCodes.Styles.EmptyArea.BackColor = System.Drawing.Color.White
        ' This must run before PopulateAvailableCodes, which reads the combo's text and maps its
        ' SelectedIndex into the CategoryId list that LoadCategories fills.
        LoadCategories()
        PopulateAvailableCodes()

        Me.cmbCategories.SelectedValue = "-1"
        bLoadComplete = True

        If bnew Then
            Me.dtpToDate.bInitializing = False
            Me.dtpToDate.bStayFalse = False
            Me.dtpToDate.Format = DateTimePickerFormat.Short
            Me.dtpToDate.bSkipValueChangedFormating = True
            Me.dtpToDate.Value = Today
            Me.dtpFromDate.bInitializing = False
            Me.dtpFromDate.bStayFalse = False
            Me.dtpFromDate.Format = DateTimePickerFormat.Short
            Me.dtpFromDate.bSkipValueChangedFormating = True
            Me.dtpFromDate.Value = Today
        End If
    End Function

    Public Overrides Function GetNewKey() As Boolean
        ' The key from GetKey goes into the bound current row, which SaveComplete reads. It is
        ' copied to txtDecisionId, which the Load handler uses in its child table queries.
        Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id") = GetKey(Me.ZTableName, "decision_id")
        Me.txtDecisionId.Text = Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString
        Return True
    End Function

    Public Overrides Function ValidateForm() As Boolean
        ' In VB a string compared with Nothing counts as empty, so a blank text box matches here.
        ' This method only queues messages and always returns True; CheckFields in SaveComplete is
        ' the check that stops child rows from being rewritten.
        If Me.txtName.Text = Nothing Then
            AddErrorMessage("Please enter a name for the rule before proceeding.")
        End If
        If Me.txtDescription.Text = Nothing Then
            AddErrorMessage("Please enter the description text for the rule before proceeding.")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Stops at the first missing field, so with both boxes blank only the name message is shown. A
    ''' False result makes SaveComplete skip all child table writes.
    ''' </summary>
    Public Function CheckFields() As Boolean
        If Me.txtName.Text = Nothing Then
            MessageBox.Show("Please enter a name for the rule before proceeding.")
            Return False
        End If
        If Me.txtDescription.Text = Nothing Then
            MessageBox.Show("Please enter the description text for the rule before proceeding.")
            Return False
        End If
        Return True
    End Function

    Private Sub ClinicalDecisionsEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The second age box and its label are shown only when an existing rule's search type is
        ' "Between".
        If Not bNew Then
            If Me.cmbAgeSearchType.Text = "Between" Then
                lblAnd.Visible = True
                txtAgeEnd.Visible = True
            End If
        End If

        Dim strsql As String
        Dim lvi As ListViewItem
        Dim dr As SqlClient.SqlDataReader
        If Not bNew Then
            'load medications
            strsql = "select medication from clinical_decisions_medications where decision_id = " & Me.txtDecisionId.Text
            ' Each reader is closed before the next command runs on the same connection. A
            ' SqlConnection without multiple active result sets refuses a new command while a
            ' reader is still open.
            dr = dbhelper.ExecuteReader(gDBConnection1, CommandType.Text, strsql)
            While dr.Read
                ' Medication rows whose first column comes back empty from sNullToEmpty are not
                ' added to the list.
                If sNullToEmpty(dr(0)) <> Nothing Then
                    lvi = New ListViewItem(sNullToEmpty(dr("medication")))
                    Me.lvMedications.AddRow(lvi)
                End If
            End While
            dr.Close()

            'load lab results
            strsql = "select test_name,measure,value, and_or from clinical_decisions_laboratory where decision_id = " & Me.txtDecisionId.Text
            dr = dbhelper.ExecuteReader(gDBConnection1, CommandType.Text, strsql)
            While dr.Read
                If dr.IsDBNull(0) = False And sNullToEmpty(dr(0)) <> Nothing Then
                    lvi = New ListViewItem(sNullToEmpty(dr("test_name")))
                    lvi.SubItems.Add(sNullToEmpty(dr("measure")))
                    lvi.SubItems.Add(sNullToEmpty(dr("value")))
                    Me.lvLabResultSearch.AddRow(lvi)
                    ' The AND/OR radio buttons are shared by all lab rows, so the last row read
                    ' decides them. For example, a row with "AND" followed by a row with a null
                    ' and_or leaves both buttons cleared. A value other than AND or OR leaves them
                    ' unchanged.
                    If dr.IsDBNull(3) = False Then
                        If sNullToEmpty(dr(3)) = "AND" Then
                            Me.rbAnd.Checked = True
                            Me.rbOr.Checked = False
                        ElseIf sNullToEmpty(dr(3)) = "OR" Then
                            Me.rbOr.Checked = True
                            Me.rbAnd.Checked = False
                        End If
                    Else
                        Me.rbAnd.Checked = False
                        Me.rbOr.Checked = False
                    End If
                End If
            End While
            dr.Close()

            'load fromgrid
            strsql = "select dc.description,dc.diagnostic_id, dc.code,dc.code code_decimal from clinical_decisions_conditions cd_conditions, diagnostic_codes dc " & _
                     "WHERE diagnostic_id = cd_conditions.diagnosis_code_id AND cd_conditions.decision_id = " & Me.txtDecisionId.Text
            dr = dbhelper.ExecuteReader(gDBConnection1, CommandType.Text, strsql)
            While dr.Read
                With Me.fgQueryCodes.Rows.Add
                    .Item(0) = CStr(dr("diagnostic_id"))
                    .Item(1) = sNullToEmpty(dr("code"))
                    .Item(2) = sNullToEmpty(dr("description"))
                End With
            End While
            dr.Close()


            'load allergy list
            strsql = "select medication from clinical_decisions_allergy where decision_id = " & Me.txtDecisionId.Text
            dr = dbhelper.ExecuteReader(gDBConnection1, CommandType.Text, strsql)
            While dr.Read
                If sNullToEmpty(dr(0)) <> "" Then
                    lvi = New ListViewItem(sNullToEmpty(dr("medication")))
                    Me.lvAllergyList.AddRow(lvi)
                End If
            End While
            dr.Close()
        End If
    End Sub

    Public Overrides Function SaveBegin() As Boolean
        ' A _formType of 1 marks the rule as a Decision; any other value marks it as a Reminder.
        If _formType = 1 Then
            Me.BindingContext(myDataset, Me.ZTableName).Current("rule_type") = "Decision"
        Else
            Me.BindingContext(myDataset, Me.ZTableName).Current("rule_type") = "Reminder"
        End If
        Return True
    End Function

    Public Overrides Function SaveComplete() As Boolean
        Dim strsql As String
        ' Existing child rows are deleted and then rebuilt from what is on screen, so an item
        ' removed from a list disappears from the database. The event below is raised and True is
        ' returned even when CheckFields fails.
        If CheckFields() = True Then
            'delete any conditions, medications, labs from db w/this decision id, then fill w/ current info
            strsql = "Delete from clinical_decisions_laboratory Where decision_id = " & Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString
            dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql)
            strsql = "Delete from clinical_decisions_medications Where decision_id = " & Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString
            dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql)
            strsql = "Delete from clinical_decisions_conditions Where decision_id = " & Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString
            dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql)
            strsql = "Delete from clinical_decisions_allergy Where decision_id = " & Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString
            dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql)

            ' Row 0 of the grid is the header, so a BottomRow above 0 is used as the sign that at
            ' least one code row is present.
            If Me.fgQueryCodes.BottomRow > 0 Then
                Dim rows As New ArrayList
                For Each r As C1.Win.C1FlexGrid.Row In Me.fgQueryCodes.Rows
                    rows.Add(CStr(r(0)))
                Next

                ' The Rows loop also collects the header's column 0, and this removes it. For
                ' example, a header plus two codes gives three entries and two inserts.
                rows.RemoveAt(0)
                Dim d As String
                For Each d In rows
                    ' Each condition gets its own new condition_id from GetKey. The diagnosis id
                    ' comes from column 0, which is filled from diagnostic_id.
                    strsql = "INSERT INTO clinical_decisions_conditions (decision_id,condition_id,diagnosis_code_id) VALUES (" & _
                              Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString & "," & GetKey("clinical_decisions_conditions", "condition_id").ToString & "," & d & ")"
                    dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql)
                Next
            End If

            'save all items in Medications list
            If Me.lvMedications.Items.Count > 0 Then
                For Each lvi As ListViewItem In Me.lvMedications.Items
                    ' Each medication gets a new medication_id from GetKey. The list text is
                    ' passed as a parameter, not joined into the SQL.
                    strsql = "INSERT INTO clinical_decisions_medications (decision_id,medication_id,medication) VALUES (" & _
                             Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString & "," & GetKey("clinical_decisions_medications", "medication_id").ToString & ",@medication)"
                    dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql, New SqlParameter("@medication", lvi.SubItems(0).Text))
                Next
            End If

            'save all items in lab results
            If Me.lvLabResultSearch.Items.Count > 0 Then
                For Each lvi As ListViewItem In Me.lvLabResultSearch.Items
                    strsql = "INSERT INTO clinical_decisions_laboratory (decision_id,lab_results_id,test_name,measure,value,and_or) VALUES (" & _
                             Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString & "," & GetKey("clinical_decisions_laboratory", "lab_results_id").ToString & ",@test_name,@measure,@value,"
                    ' The single form-wide AND/OR choice is written into every lab row; if neither
                    ' button is checked, null is stored. On reload, the last row read restores the
                    ' buttons.
                    If Me.rbAnd.Checked = True Then
                        strsql = strsql & "'AND')"
                    ElseIf Me.rbOr.Checked = True Then
                        strsql = strsql & "'OR')"
                    Else
                        strsql = strsql & "null)"
                    End If
                    dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql, _
                                             New SqlParameter("@test_name", lvi.SubItems(0).Text), _
                                             New SqlParameter("@measure", lvi.SubItems(1).Text), _
                                             New SqlParameter("@value", lvi.SubItems(2).Text))
                Next
            End If

            'save all items in allergy list
            If Me.lvAllergyList.Items.Count > 0 Then
                For Each lvi As ListViewItem In Me.lvAllergyList.Items
                    ' Each allergy gets a new allergy_id from GetKey, and its text is stored in
                    ' the medication column, which the Load handler reads back.
                    strsql = "INSERT INTO clinical_decisions_allergy (decision_id,allergy_id,medication) VALUES (" & _
                             Me.BindingContext(myDataset, Me.ZTableName).Current("decision_id").ToString & "," & GetKey("clinical_decisions_allergy", "allergy_id").ToString & ",@medication)"
                    dbhelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, strsql, New SqlParameter("@medication", lvi.SubItems(0).Text))
                Next
            End If
        End If

        'update the grid in the clinical decisions maintenance window
        RaiseEvent UpdateDecisionList()

        Return True
    End Function

#Region " Combo Sections "
    Private Sub PopulateAvailableCodes()
        ' Removes every row except row 0, the header, before refilling the grid.
        Me.fgAvailableCodes.Rows.RemoveRange(1, Me.fgAvailableCodes.Rows.Count - 1)
        Dim sqlstr As String
        ' With a category chosen, codes are limited to those mapped to it through
        ' categories_mapping. CategoryId is indexed by the combo's SelectedIndex. The blank last
        ' item has no CategoryId entry, but its Text is empty, so the unfiltered branch is taken
        ' for it.
        If cmbCategories.Text <> "" Then
            sqlstr = "select diagnostic_id, code, code code_decimal,  description, category "
            sqlstr = sqlstr & " from diagnostic_codes a, categories_mapping b "
            sqlstr = sqlstr & " where a.status = 'Active' "
            sqlstr = sqlstr & "and b.mapped_id = a.diagnostic_id and b.cat_type = 'Diagnosis' and b.category_id = " & Me.CategoryId(cmbCategories.SelectedIndex).ToString
        Else
            sqlstr = "select diagnostic_id, code, code code_decimal,  description, category "
            sqlstr = sqlstr & " from diagnostic_codes a "
            sqlstr = sqlstr & " where a.status = 'Active' "
        End If
        ' The description matches the typed text anywhere, while the code only matches as a
        ' prefix. For example, typing "E11" in the code box keeps codes that begin with E11. Both
        ' values go through FixQuotesForSql before being added.
        If Me.txtContains.Text <> "" Then
            sqlstr = sqlstr & " and description like '%" & FixQuotesForSql(Me.txtContains.Text) & "%' "
        End If
        If Me.txtIcdCode.Text <> "" Then
            sqlstr = sqlstr & " and code like '" & FixQuotesForSql(Me.txtIcdCode.Text) & "%' "
        End If
        ' When gInPhaseEnabled is set, only codes with a non-empty external_diagnostic_id are
        ' listed.
        If gInPhaseEnabled Then
            sqlstr = sqlstr & " and external_diagnostic_id is not null and external_diagnostic_id != '' "
        End If
        If cmbCategories.Text <> "" Then
            sqlstr = sqlstr & " order by sequence_no"
        Else
            ' "order by 3" sorts by the third selected column, code_decimal, which is the code
            ' itself.
            sqlstr = sqlstr & " order by 3"
        End If
        Dim dr As SqlClient.SqlDataReader
        dr = dbhelper.ExecuteReader(gDBConnection1, CommandType.Text, sqlstr)
        While dr.Read
            With Me.fgAvailableCodes.Rows.Add
                fgAvailableCodes.Item(.Index, 0) = CStr(dr("diagnostic_id"))
                fgAvailableCodes.Item(.Index, 1) = sNullToEmpty(dr("code"))
                fgAvailableCodes.Item(.Index, 2) = sNullToEmpty(dr("description"))
            End With
        End While
        dr.Close()
    End Sub

    Private Sub cmbCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCategories.SelectedIndexChanged
        ' The grid is requeried and then any code already chosen in fgQueryCodes is removed, so a
        ' code never shows in both grids.
        PopulateAvailableCodes()
        hideDuplicates(Me.fgQueryCodes, Me.fgAvailableCodes)
    End Sub

    Private Sub txtContains_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContains.KeyUp
        ' Runs on every key release, including keys that don't change the text, and each time
        ' requeries the database.
        PopulateAvailableCodes()
        hideDuplicates(Me.fgQueryCodes, Me.fgAvailableCodes)
    End Sub

    Private Sub txtIcdCode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIcdCode.KeyUp
        PopulateAvailableCodes()
        hideDuplicates(Me.fgQueryCodes, Me.fgAvailableCodes)
    End Sub

    ''' <summary>
    ''' CategoryId and the combo items are added in the same loop, so entry n of each matches. For
    ''' example, if gDefaultDiagnosisCategoryId equals the category_id on the third row, defindex
    ''' becomes 2. A blank item is added last to allow an unfiltered list.
    ''' </summary>
    Private Sub LoadCategories()
        Dim defindex As Integer
        defindex = -1
        Dim n As Integer = 0
        Dim sqlstr As String
        Dim dr As SqlClient.SqlDataReader
        sqlstr = "select category_id, description from categories where cat_type = 'Diagnosis' order by sequence_no"
        dr = dbhelper.ExecuteReader(gDBConnection1, CommandType.Text, sqlstr)
        While dr.Read
            CategoryId.Add(dr(0))
            Me.cmbCategories.Items.Add(sNullToEmpty(dr(1)))
            If gDefaultDiagnosisCategoryId > 0 Then
                If gDefaultDiagnosisCategoryId = intNullToEmpty(dr(0)) Then
                    defindex = n
                End If
            End If
            n = n + 1
        End While
        dr.Close()
        Me.cmbCategories.Items.Add("")
        If defindex >= 0 Then
            ' Setting SelectedIndex here raises cmbCategories_SelectedIndexChanged, which fills
            ' the grid once before LoadComplete fills it again.
            Me.cmbCategories.SelectedIndex = defindex
        End If
    End Sub

    Private Sub cmbCase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PopulateAvailableCodes()
        hideDuplicates(Me.fgQueryCodes, Me.fgAvailableCodes)
    End Sub
#End Region

#Region " Grid Sections "
    Private Sub fgAvailableCodes_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs)
        ' When column 4 is edited, the grid's combo list is set from DiagCount.
        If e.Col = 4 Then
            Me.fgAvailableCodes.ComboList = Me.DiagCount
        End If
    End Sub

    ''' <summary>
    ''' Adds a new row to toGrid, copies every column of selRow from fromGrid into it, then removes
    ''' the source row. toGrid needs at least as many columns as fromGrid, and Short limits the row
    ''' index to 32767.
    ''' </summary>
    Public Sub moveGridSelection(ByRef fromGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByRef toGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal selRow As Short)
        Dim i As Short
        Dim r1 As C1.Win.C1FlexGrid.Row
        r1 = toGrid.Rows.Add
        For i = 0 To fromGrid.Cols.Count - 1
            r1.Item(i) = fromGrid.Item(selRow, i)
        Next
        fromGrid.Rows.Remove(selRow)
    End Sub

    ''' <summary>
    ''' Rows are matched on column 2, the description, not the id, so two codes with the same
    ''' description hide each other. Row 0 is skipped in both grids as the header.
    ''' </summary>
    Public Sub hideDuplicates(ByRef checkGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByRef removeGrid As C1.Win.C1FlexGrid.C1FlexGrid)
        Dim i, j As Short
        Dim g As String
        For i = 1 To checkGrid.Rows.Count - 1
            g = checkGrid.Item(i, 2)
            For j = 1 To removeGrid.Rows.Count - 1
                If g = removeGrid.Item(j, 2) Then
                    ' Removing a row shifts the rows below it, while the loop bounds stay as they
                    ' were when the loops began. So the search restarts with a recursive call
                    ' after each removal. For example, three matches cause four nested calls.
                    removeGrid.Rows.Remove(j)
                    Me.hideDuplicates(checkGrid, removeGrid)
                    Exit Sub
                End If
            Next
        Next
    End Sub
#End Region

End Class
