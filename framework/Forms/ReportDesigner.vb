Namespace SchedulerShared

    ''' <summary>
    ''' Edits the trigger lines of a clinical decision rule. The lines come in as structWhereData
    ''' items and are edited in place in that same list. OK puts the query text built from them into
    ''' the used list; Cancel leaves both lists as they were, so used stays empty.
    ''' </summary>
    Public Class ReportDesigner
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' The caller's list, held by reference. Only btnOK_Click writes to it, so Cancel or
        ''' closing the window leaves it as the caller passed it.
        ''' </summary>
        Private ReadOnly _whereData As ArrayList
        ''' <summary>
        ''' The caller's list, held by reference. btnOK_Click clears it and adds one string, the
        ''' query.
        ''' </summary>
        Private ReadOnly _used As ArrayList

        Private WithEvents lvWhere As New ListView
        Private cmbAndOr As New ComboBox
        Private txtColumn As New TextBox
        Private cmbOperator As New ComboBox
        Private txtCriteria As New TextBox
        Private cmbType As New ComboBox
        Private txtTable As New TextBox
        Private WithEvents btnAdd As New Button
        Private WithEvents btnUpdate As New Button
        Private WithEvents btnRemove As New Button
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button

        ''' <summary>
        ''' The two flags are accepted as callers pass them; the dialog does not use them.
        ''' </summary>
        Public Sub New(ByVal bFlag1 As Boolean, ByVal bFlag2 As Boolean, ByVal whereData As ArrayList, ByVal used As ArrayList)
            MyBase.New()
            _whereData = whereData
            _used = used

            Me.Text = "Configure Triggers"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = FormStartPosition.CenterParent
            Me.ClientSize = New Size(680, 330)

            lvWhere.View = View.Details
            lvWhere.FullRowSelect = True
            lvWhere.GridLines = True
            lvWhere.HideSelection = False
            lvWhere.MultiSelect = False
            lvWhere.Location = New Point(8, 8)
            lvWhere.Size = New Size(664, 200)
            ' Every subitem index below (0 to 5 in ItemOf, the selection handler and btnOK_Click)
            ' depends on this column order.
            For Each caption As String In New String() {"And/Or", "Column", "Operator", "Criteria", "Type", "Table"}
                lvWhere.Columns.Add(caption, 105)
            Next
            Me.Controls.Add(lvWhere)

            cmbAndOr.DropDownStyle = ComboBoxStyle.DropDownList
            ' The empty first entry lets a line carry no connector, which btnOK_Click reads as
            ' AND. Because the list is DropDownList, only these three values can appear.
            cmbAndOr.Items.AddRange(New Object() {"", "AND", "OR"})
            ' The operator and type combos keep the editable drop-down style, so any text can be
            ' typed. InputComplete only checks that the operator is not blank.
            cmbOperator.Items.AddRange(New Object() {"=", "<>", "<", "<=", ">", ">=", "LIKE"})
            cmbType.Items.AddRange(New Object() {"Text", "Number", "Date"})
            ' This order matches the column captions, so label i takes column i's caption. The
            ' left edge is 8 + i * 111, e.g. the third input (i = 2) sits at x = 230.
            Dim inputs() As Control = {cmbAndOr, txtColumn, cmbOperator, txtCriteria, cmbType, txtTable}
            For i As Integer = 0 To inputs.Length - 1
                Dim lbl As New Label
                lbl.Text = lvWhere.Columns(i).Text
                lbl.Location = New Point(8 + i * 111, 214)
                lbl.Size = New Size(105, 18)
                inputs(i).Location = New Point(8 + i * 111, 234)
                inputs(i).Size = New Size(105, 24)
                Me.Controls.Add(lbl)
                Me.Controls.Add(inputs(i))
            Next

            Dim buttons() As Button = {btnAdd, btnUpdate, btnRemove, btnOK, btnCancel}
            Dim captions() As String = {"Add", "Update", "Remove", "OK", "Cancel"}
            For i As Integer = 0 To buttons.Length - 1
                buttons(i).Text = captions(i)
                ' OK and Cancel (i >= 3) are pushed right by 214: Add, Update and Remove sit at 8,
                ' 98 and 188, OK at 492 and Cancel at 582, so Cancel ends at 662 inside the 680
                ' width.
                buttons(i).Location = New Point(8 + i * 90 + If(i >= 3, 214, 0), 290)
                buttons(i).Size = New Size(80, 30)
                Me.Controls.Add(buttons(i))
            Next
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel

            ' The loop variable is typed, so an element of another type stops the constructor with
            ' a cast error.
            For Each item As Melralin.Solutions.globals.swglobals.structWhereData In _whereData
                lvWhere.Items.Add(ItemOf(item))
            Next
        End Sub

        Private Shared Function ItemOf(ByVal data As Melralin.Solutions.globals.swglobals.structWhereData) As ListViewItem
            Return New ListViewItem(New String() {data.and_or, data.column_name, data.operator_action, data.criteria, data.type, data.table_name})
        End Function

        Private Function InputData() As Melralin.Solutions.globals.swglobals.structWhereData
            Dim data As New Melralin.Solutions.globals.swglobals.structWhereData
            ' And/Or comes from a fixed list and is not trimmed. Criteria is not trimmed either,
            ' so its spaces end up inside the quoted value.
            data.and_or = cmbAndOr.Text
            data.column_name = txtColumn.Text.Trim
            data.operator_action = cmbOperator.Text.Trim
            data.criteria = txtCriteria.Text
            data.type = cmbType.Text.Trim
            data.table_name = txtTable.Text.Trim
            Return data
        End Function

        ' A line needs at least a column and an operator.
        Private Function InputComplete() As Boolean
            ' Criteria may be blank. Such a line still becomes part of the query, e.g. as "col =
            ' ''".
            If txtColumn.Text.Trim = "" OrElse cmbOperator.Text.Trim = "" Then
                MessageBox.Show(Me, "Please enter a column and an operator for the trigger.", Me.Text)
                Return False
            End If
            Return True
        End Function

        Private Sub lvWhere_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvWhere.SelectedIndexChanged
            If lvWhere.SelectedItems.Count = 0 Then
                Return
            End If
            Dim item As ListViewItem = lvWhere.SelectedItems(0)
            ' FindStringExact returns -1 for text not in the list, and Math.Max turns that into 0,
            ' the empty entry.
            cmbAndOr.SelectedIndex = Math.Max(cmbAndOr.FindStringExact(item.SubItems(0).Text), 0)
            txtColumn.Text = item.SubItems(1).Text
            ' The editable combos accept any stored text, even values not in their lists.
            cmbOperator.Text = item.SubItems(2).Text
            txtCriteria.Text = item.SubItems(3).Text
            cmbType.Text = item.SubItems(4).Text
            txtTable.Text = item.SubItems(5).Text
        End Sub

        Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
            If InputComplete() Then
                lvWhere.Items.Add(ItemOf(InputData()))
            End If
        End Sub

        Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
            If lvWhere.SelectedItems.Count > 0 AndAlso InputComplete() Then
                Dim index As Integer = lvWhere.SelectedIndices(0)
                ' Replacing the item drops its selection. Selecting it again fires
                ' SelectedIndexChanged, so the boxes reload the stored, trimmed values, and Update
                ' and Remove keep pointing at the same line.
                lvWhere.Items(index) = ItemOf(InputData())
                lvWhere.Items(index).Selected = True
            End If
        End Sub

        Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
            If lvWhere.SelectedItems.Count > 0 Then
                ' The boxes keep the removed line's values, so Add can put it back.
                lvWhere.Items.RemoveAt(lvWhere.SelectedIndices(0))
            End If
        End Sub

        ''' <summary>
        ''' Puts the edited lines back into the caller's list and the query text into used(0), e.g.
        ''' "patients.age &gt; 65 AND patients.sex = 'M'". The first line's And/Or is not used.
        ''' Criteria of type Number go in as written; other criteria are quoted.
        ''' </summary>
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Dim query As New System.Text.StringBuilder
            ' The list is rebuilt from the rows, so afterwards it holds exactly the displayed
            ' lines in display order, with every field as the cell text.
            _whereData.Clear()
            For Each item As ListViewItem In lvWhere.Items
                Dim data As New Melralin.Solutions.globals.swglobals.structWhereData
                data.and_or = item.SubItems(0).Text
                data.column_name = item.SubItems(1).Text
                data.operator_action = item.SubItems(2).Text
                data.criteria = item.SubItems(3).Text
                data.type = item.SubItems(4).Text
                data.table_name = item.SubItems(5).Text
                _whereData.Add(data)

                If query.Length > 0 Then
                    ' The separator goes in only between lines. For example, lines ("", age, >,
                    ' 65, Number, patients) and ("OR", sex, =, M, Text, patients) give
                    ' "patients.age > 65 OR patients.sex = 'M'".
                    query.Append(" " & If(data.and_or = "", "AND", data.and_or) & " ")
                End If
                If data.table_name <> "" Then
                    query.Append(data.table_name & ".")
                End If
                query.Append(data.column_name & " " & data.operator_action & " ")
                ' The comparison ignores case, so "number" also matches. Every other type,
                ' including Date and blank, is quoted after FixQuotesForSql.
                If String.Compare(data.type, "Number", True) = 0 Then
                    query.Append(data.criteria)
                Else
                    query.Append("'" & Melralin.Solutions.globals.swglobals.FixQuotesForSql(data.criteria) & "'")
                End If
            Next
            ' With no lines, used receives a single empty string.
            _used.Clear()
            _used.Add(query.ToString)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            ' Nothing has been written to either list before OK, so leaving here keeps both
            ' unchanged.
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

    End Class

End Namespace
