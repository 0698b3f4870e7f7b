Namespace Melralin.Solutions.swfrmStandardSave

    ''' <summary>
    ''' Base of the edit screens. On load it reads the row of ZTableName whose key the hidden key
    ''' boxes hold (or starts a new row when there is none) and binds every control to its column
    ''' through ZColumnName. Save validates, writes the row back and leaves the screen open.
    ''' Screens in manual-save mode (bManualSave) do their own reading and writing.
    ''' </summary>
    Public Class swfrmStandardSave
        Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

        Private WithEvents swButtonSave As swWindowControls.swButtonGeneric
        Private _bNew As Boolean
        ' The bindings made on load, in control order, and the table's key columns.
        Private ReadOnly _bindings As New List(Of Binding)
        Private ReadOnly _keyColumns As New List(Of String)

        Public Property ZScreenId As Long
        Public Property ShowDetails As globals.swglobals.AdditionalDetailsType
        Public Property ColorCheckedControls As Boolean

        ' Messages collected by AddErrorMessage while the screen validates.
        Public sErrorMessages As New ArrayList
        Public nErrorCount As Integer

        Public Sub New()
            MyBase.New()
            swButtonSave = New swWindowControls.swButtonGeneric
            swButtonSave.Name = "swButtonSave"
            swButtonSave.Text = "Save"
            swButtonSave.Location = New Point(8, 8)
            swButtonSave.Size = New Size(64, 77)
            pnlStandard.Controls.Add(swButtonSave)
            swButtonClose.Location = New Point(8, 96)
        End Sub

        ''' <summary>
        ''' True while the screen holds a record that is not yet in the table. False until the
        ''' screen has loaded, and again after the first successful save.
        ''' </summary>
        Public ReadOnly Property bNew As Boolean
            Get
                Return _bNew
            End Get
        End Property

        Public Sub AddErrorMessage(ByVal message As String)
            sErrorMessages.Add(message)
            nErrorCount += 1
        End Sub

#Region " Overridables "

        ''' <summary>
        ''' Suggests a record ID for a new record. The default takes a key from swglobals.GetKey for
        ''' each key column of the table.
        ''' </summary>
        Public Overridable Function GetNewKey() As Boolean
            Dim row As DataRowView = Me.BindingContext(myDataset, ZTableName).Current
            For Each column As String In _keyColumns
                row(column) = globals.swglobals.GetKey(ZTableName, column)
            Next
            Return True
        End Function

        ''' <summary>
        ''' Validates the screen. Problems are reported through AddErrorMessage; returning False
        ''' also stops the save.
        ''' </summary>
        Public Overridable Function ValidateForm() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Runs before the record is written. Returning False stops the save.
        ''' </summary>
        Public Overridable Function SaveBegin() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Clears data the screen shows besides its bound controls. The base never calls it.
        ''' </summary>
        Public Overridable Function EraseFormData() As Boolean
            Return True
        End Function

#End Region

#Region " Load "

        Protected Overrides Sub LoadScreenData()
            If Not bManualSave AndAlso Not String.IsNullOrEmpty(ZTableName) Then
                LoadRow()
            End If
            LoadComplete(_bNew)
        End Sub

        ' Reads the row the key boxes name into myDataset's table ZTableName, or adds a new row
        ' holding the key boxes' values, and binds the controls to it.
        Private Sub LoadRow()
            Dim adapter As New SqlClient.SqlDataAdapter("SELECT * FROM [" & ZTableName & "] WHERE 1 = 0", globals.swglobals.gDBConnection1)
            adapter.Fill(myDataset, ZTableName)
            Dim table As DataTable = myDataset.Tables(ZTableName)

            Dim keyControls As New List(Of Control)
            Dim bKeysSet As Boolean = True
            For Each ctl As Control In BindableControls(Me)
                Dim column As String = CObj(ctl).ZColumnName
                If CObj(ctl).ZIsKey AndAlso Not String.IsNullOrEmpty(column) AndAlso table.Columns.Contains(column) Then
                    keyControls.Add(ctl)
                    _keyColumns.Add(table.Columns(column).ColumnName)
                    If ctl.Text = "" Then bKeysSet = False
                End If
            Next

            ' An empty key box marks a new record, so there is nothing to look up.
            If keyControls.Count > 0 AndAlso bKeysSet Then
                Dim conditions As New List(Of String)
                For i As Integer = 0 To keyControls.Count - 1
                    Dim column As DataColumn = table.Columns(_keyColumns(i))
                    conditions.Add("[" & column.ColumnName & "] = @k" & i)
                    adapter.SelectCommand.Parameters.AddWithValue("@k" & i, Convert.ChangeType(keyControls(i).Text, column.DataType))
                Next
                adapter.SelectCommand.CommandText = "SELECT * FROM [" & ZTableName & "] WHERE " & String.Join(" AND ", conditions)
                adapter.Fill(myDataset, ZTableName)
            End If

            If table.Rows.Count = 0 Then
                _bNew = True
                Dim row As DataRow = table.NewRow()
                For i As Integer = 0 To keyControls.Count - 1
                    If keyControls(i).Text <> "" Then
                        row(_keyColumns(i)) = keyControls(i).Text
                    End If
                Next
                table.Rows.Add(row)
            End If

            For Each ctl As Control In BindableControls(Me)
                Dim column As String = CObj(ctl).ZColumnName
                Dim controlTable As String = CObj(ctl).ZTableName
                If Not String.IsNullOrEmpty(column) AndAlso table.Columns.Contains(column) AndAlso _
                   (String.IsNullOrEmpty(controlTable) OrElse String.Compare(controlTable, ZTableName, True) = 0) Then
                    Dim b As New Binding(BoundProperty(ctl), myDataset, ZTableName & "." & table.Columns(column).ColumnName)
                    AddHandler b.Format, AddressOf FormatValue
                    AddHandler b.Parse, AddressOf ParseValue
                    ctl.DataBindings.Add(b)
                    _bindings.Add(b)
                End If
            Next
        End Sub

        ' The sw controls that can be bound, searched through panels, group boxes and tab pages.
        Private Function BindableControls(ByVal parent As Control) As List(Of Control)
            Dim found As New List(Of Control)
            For Each ctl As Control In parent.Controls
                If BoundProperty(ctl) IsNot Nothing Then
                    found.Add(ctl)
                End If
                found.AddRange(BindableControls(ctl))
            Next
            Return found
        End Function

        ' The property that carries a control's column value.
        Private Shared Function BoundProperty(ByVal ctl As Control) As String
            If TypeOf ctl Is swWindowControls.swTextBox Then
                Return "Text"
            ElseIf TypeOf ctl Is swWindowControls.swComboBox Then
                ' A combo filled by LoadComboBox is bound through its list values.
                If CType(ctl, ComboBox).DataSource Is Nothing Then
                    Return "Text"
                End If
                Return "SelectedValue"
            ElseIf TypeOf ctl Is swWindowControls.swCheckBox OrElse TypeOf ctl Is swWindowControls.swRadioButton Then
                Return "ZDatabaseValue"
            ElseIf TypeOf ctl Is swWindowControls.swDateTimePicker Then
                Return "Value"
            End If
            Return Nothing
        End Function

        ' A null column shows as an empty text; a date picker keeps its date and is unchecked.
        Private Sub FormatValue(ByVal sender As Object, ByVal e As ConvertEventArgs)
            If Not IsDBNull(e.Value) Then
                Return
            End If
            Dim ctl As Control = CType(sender, Binding).Control
            If TypeOf ctl Is DateTimePicker Then
                Dim picker As DateTimePicker = ctl
                If picker.ShowCheckBox Then
                    picker.Checked = False
                End If
                e.Value = picker.Value
            ElseIf e.DesiredType Is GetType(String) Then
                e.Value = ""
            End If
        End Sub

        ' An empty text, no selection or an unchecked date picker is stored as null.
        Private Sub ParseValue(ByVal sender As Object, ByVal e As ConvertEventArgs)
            Dim ctl As Control = CType(sender, Binding).Control
            If e.Value Is Nothing OrElse (TypeOf e.Value Is String AndAlso CStr(e.Value) = "") Then
                e.Value = DBNull.Value
            ElseIf TypeOf ctl Is DateTimePicker AndAlso CType(ctl, DateTimePicker).ShowCheckBox AndAlso Not CType(ctl, DateTimePicker).Checked Then
                e.Value = DBNull.Value
            End If
        End Sub

#End Region

#Region " Save "

        Private Sub swButtonSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles swButtonSave.Click
            Save()
        End Sub

        ''' <summary>
        ''' Validates the screen and reports any messages; then runs SaveBegin, takes a key for a new
        ''' record, writes the row and runs SaveComplete. Manual-save screens write nothing here.
        ''' </summary>
        Public Sub Save()
            Dim bWriteRow As Boolean = Not bManualSave AndAlso Not String.IsNullOrEmpty(ZTableName) AndAlso myDataset.Tables.Contains(ZTableName)
            Dim manager As BindingManagerBase = Nothing
            Try
                If bWriteRow Then
                    manager = Me.BindingContext(myDataset, ZTableName)
                    PullValues(manager, Nothing)
                End If

                sErrorMessages.Clear()
                nErrorCount = 0
                Dim bValid As Boolean = ValidateForm()
                If sErrorMessages.Count > 0 Then
                    MessageBox.Show(Me, String.Join(vbCrLf, CType(sErrorMessages.ToArray(GetType(String)), String())), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                If Not bValid Then
                    Return
                End If

                Dim before As List(Of Object) = ControlValues()
                If Not SaveBegin() Then
                    Return
                End If
                If bWriteRow AndAlso _bNew AndAlso Not GetNewKey() Then
                    Return
                End If
                If bWriteRow Then
                    ' Values SaveBegin and GetNewKey wrote straight into the row stay, unless they
                    ' changed a bound control, whose new value is then taken.
                    PullValues(manager, before)
                    WriteRow(CType(manager.Current, DataRowView).Row)
                    _bNew = False
                    For Each b As Binding In _bindings
                        b.ReadValue()
                    Next
                End If
            Catch ex As Exception
                globals.swglobals.GlobalErrorHandler(ex)
                Return
            End Try
            SaveComplete()
        End Sub

        ' The bound property values of the controls, in binding order.
        Private Function ControlValues() As List(Of Object)
            Dim values As New List(Of Object)
            For Each b As Binding In _bindings
                values.Add(CallByName(b.Control, b.PropertyName, CallType.Get))
            Next
            Return values
        End Function

        ' Copies control values into the current row: all of them, or only those that differ from
        ' before. They are copied here rather than through the bindings, because a binding does not
        ' write back from a control that has never been shown (hidden key boxes, other tab pages).
        Private Sub PullValues(ByVal manager As BindingManagerBase, ByVal before As List(Of Object))
            Dim row As DataRowView = manager.Current
            Dim current As List(Of Object) = ControlValues()
            For i As Integer = 0 To _bindings.Count - 1
                If before Is Nothing OrElse Not Object.Equals(before(i), current(i)) Then
                    Dim column As String = _bindings(i).BindingMemberInfo.BindingField
                    Dim e As New ConvertEventArgs(current(i), row.Row.Table.Columns(column).DataType)
                    ParseValue(_bindings(i), e)
                    If Not Object.Equals(row(column), e.Value) Then
                        row(column) = e.Value
                    End If
                End If
            Next
            manager.EndCurrentEdit()
        End Sub

        ' Writes the row to ZTableName: a new row as an INSERT of its non-null columns, a loaded
        ' row as an UPDATE of its changed columns where the key columns hold their loaded values.
        Private Sub WriteRow(ByVal row As DataRow)
            Dim table As DataTable = row.Table
            Dim cmd As New SqlClient.SqlCommand("", globals.swglobals.gDBConnection1)
            Dim columns As New List(Of String)
            If row.RowState = DataRowState.Added Then
                ' Rows that carry a row version start at 1.
                If table.Columns.Contains("row_version") AndAlso row.IsNull("row_version") Then
                    row("row_version") = 1
                End If
                Dim values As New List(Of String)
                For Each column As DataColumn In table.Columns
                    If Not row.IsNull(column) Then
                        columns.Add("[" & column.ColumnName & "]")
                        values.Add(AddParameter(cmd, row(column)))
                    End If
                Next
                cmd.CommandText = "INSERT INTO [" & ZTableName & "] (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", values) & ")"
            ElseIf row.RowState = DataRowState.Modified Then
                For Each column As DataColumn In table.Columns
                    If Not Object.Equals(row(column, DataRowVersion.Original), row(column)) Then
                        columns.Add("[" & column.ColumnName & "] = " & AddParameter(cmd, row(column)))
                    End If
                Next
                Dim conditions As New List(Of String)
                For Each column As String In _keyColumns
                    conditions.Add("[" & column & "] = " & AddParameter(cmd, row(column, DataRowVersion.Original)))
                Next
                If columns.Count = 0 OrElse conditions.Count = 0 Then
                    Return
                End If
                cmd.CommandText = "UPDATE [" & ZTableName & "] SET " & String.Join(", ", columns) & " WHERE " & String.Join(" AND ", conditions)
            Else
                Return
            End If
            globals.swglobals.OpenConnection(globals.swglobals.gDBConnection1)
            cmd.ExecuteNonQuery()
            row.AcceptChanges()
        End Sub

        Private Shared Function AddParameter(ByVal cmd As SqlClient.SqlCommand, ByVal value As Object) As String
            Dim name As String = "@p" & cmd.Parameters.Count
            cmd.Parameters.AddWithValue(name, value)
            Return name
        End Function

#End Region

    End Class

End Namespace
