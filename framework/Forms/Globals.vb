Namespace Melralin.Solutions.globals

    ''' <summary>
    ''' Application-wide state and helpers the screens share. It is a Module so that screens which
    ''' import only the namespace can call its members unqualified.
    ''' </summary>
    Public Module swglobals

#Region " Connections and settings "

        ' The program's start opens these before any screen is built. Each nesting depth of open
        ' readers uses its own connection.
        Public gDBConnection1 As SqlClient.SqlConnection
        Public gDBConnection2 As SqlClient.SqlConnection
        Public gDBConnection3 As SqlClient.SqlConnection

        ' The text box last in focus; the phrase screens insert placeholders into it.
        Public gLastControl As Control

        ' Switches and current context the screens read. The program's start sets them.
        Public gEnableKioskLanguageSelect As Boolean
        Public gInPhaseEnabled As Boolean
        Public gUseJointDysfunction As Boolean
        Public gPMPVersion As Boolean
        Public gDebugHealthVault As Boolean
        Public gPlanSortOrder As String = ""
        Public gnCurrentPatientId As Integer
        Public gnCurrentCaseId As Integer
        Public gnCurrentVisitId As Integer
        Public gnEmployeeId As Integer
        Public gTimeOffset As Integer
        Public gDefaultDiagnosisCategoryId As Integer
        Public gTempString1 As String = ""

        ' The program's folder, always ending with a separator, so file names can be appended.
        Public gApplicationExeDirectory As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar

#End Region

#Region " Types "

        ''' <summary>
        ''' Ids and captions of one row of the level trees. A value type, so an unset node reads as
        ''' all zeros.
        ''' </summary>
        Public Structure NodeData
            Public LevelId As Integer
            Public LevelDesc As String
            Public SubLevelId As Integer
            Public SubLevelDesc As String
            Public ItemLevelId As Integer
            Public ItemLevelDesc As String
            Public SeqNo As Integer
        End Structure

        Public Enum AdditionalDetailsType
            [Default] = 0
        End Enum

        ''' <summary>
        ''' One trigger line of a clinical decision rule, as the report designer edits it. A value
        ''' type, so one variable can be filled and added once per line.
        ''' </summary>
        Public Structure structWhereData
            Public and_or As String
            Public column_name As String
            Public operator_action As String
            Public criteria As String
            Public type As String
            Public table_name As String
        End Structure

        ' The image id passed when image areas are opened to copy options (the chiropractic image).
        Public Enum AreaOptions
            Copying = 1
        End Enum

        ' The origin passed to ImageArea; 2 is copy mode.
        Public Enum FormMode
            Copying = 2
        End Enum

#End Region

#Region " Keys "

        ''' <summary>
        ''' Returns the next unused key for a table column and records it in key_increment, so each
        ''' call gives a new value: one more than the larger of the last key handed out and the
        ''' highest value in the table.
        ''' </summary>
        Public Function GetKey(ByVal tableName As String, ByVal columnName As String) As Integer
            Dim lastKey As Integer = 0
            Dim bFound As Boolean = False
            OpenConnection(gDBConnection1)
            Using cmd As New SqlClient.SqlCommand("SELECT last_key FROM key_increment WHERE LOWER(table_name) = LOWER(@table_name) AND LOWER(column_name) = LOWER(@column_name)", gDBConnection1)
                cmd.Parameters.AddWithValue("@table_name", tableName)
                cmd.Parameters.AddWithValue("@column_name", columnName)
                Dim value As Object = cmd.ExecuteScalar()
                If value IsNot Nothing AndAlso Not IsDBNull(value) Then
                    lastKey = CInt(value)
                    bFound = True
                End If
            End Using
            Dim newKey As Integer = Math.Max(Math.Max(lastKey, ScalarInt("SELECT MAX(" & columnName & ") FROM " & tableName)), 0) + 1
            Dim sql As String
            If bFound Then
                sql = "UPDATE key_increment SET last_key = @last_key WHERE LOWER(table_name) = LOWER(@table_name) AND LOWER(column_name) = LOWER(@column_name)"
            Else
                sql = "INSERT INTO key_increment (table_name, column_name, last_key) VALUES (@table_name, @column_name, @last_key)"
            End If
            Using cmd As New SqlClient.SqlCommand(sql, gDBConnection1)
                cmd.Parameters.AddWithValue("@table_name", tableName)
                cmd.Parameters.AddWithValue("@column_name", columnName)
                cmd.Parameters.AddWithValue("@last_key", newKey)
                cmd.ExecuteNonQuery()
            End Using
            Return newKey
        End Function

        ''' <summary>
        ''' Key for user-defined rows, which are zero or below: one less than the lowest value in
        ''' the table, and never above -1.
        ''' </summary>
        Public Function GetMinKey(ByVal tableName As String, ByVal columnName As String) As Integer
            Return Math.Min(ScalarInt("SELECT MIN(" & columnName & ") FROM " & tableName), 0) - 1
        End Function

        ' Runs a one-value query on the main connection; a null result counts as 0.
        Private Function ScalarInt(ByVal sql As String) As Integer
            OpenConnection(gDBConnection1)
            Using cmd As New SqlClient.SqlCommand(sql, gDBConnection1)
                Return intNullToEmpty(cmd.ExecuteScalar())
            End Using
        End Function

        Friend Sub OpenConnection(ByVal connection As SqlClient.SqlConnection)
            If connection.State <> ConnectionState.Open Then
                connection.Open()
            End If
        End Sub

#End Region

#Region " Windows "

        ''' <summary>
        ''' Makes the form a child of the application's MDI window and centres it there. Without an
        ''' MDI window the form is centred on the screen.
        ''' </summary>
        Public Sub CenterMdiWindow(ByVal frm As Form)
            Dim container As Form = Nothing
            For Each f As Form In Application.OpenForms
                If f.IsMdiContainer Then
                    container = f
                    Exit For
                End If
            Next
            If container Is Nothing OrElse frm Is container Then
                frm.StartPosition = FormStartPosition.CenterScreen
                Return
            End If
            frm.MdiParent = container
            Dim area As Size = container.ClientSize
            For Each ctl As Control In container.Controls
                If TypeOf ctl Is MdiClient Then
                    area = ctl.ClientSize
                End If
            Next
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(Math.Max((area.Width - frm.Width) \ 2, 0), Math.Max((area.Height - frm.Height) \ 2, 0))
        End Sub

#End Region

#Region " Errors and audit "

        ''' <summary>
        ''' Reports an error to the user and logs it. It never rethrows, so callers carry on.
        ''' </summary>
        Public Sub GlobalErrorHandler(ByVal ex As Exception)
            LogErrorToFile(ex.ToString)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' Appends a time-stamped line to ErrorLog.txt in the program's folder. A log that cannot
        ''' be written is skipped.
        ''' </summary>
        Public Sub LogErrorToFile(ByVal message As String)
            Try
                IO.File.AppendAllText(gApplicationExeDirectory & "ErrorLog.txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & Environment.NewLine)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Writes one row to audit_log: which screen changed what for which patient, case and
        ''' visit, the old and new text, the field, a description and the kind of change ("M" for
        ''' modify), with the employee and time.
        ''' </summary>
        Public Sub AuditInsert(ByVal screenId As Long, ByVal patientId As Integer, ByVal caseId As Integer, ByVal visitId As Integer, _
                               ByVal oldValue As String, ByVal newValue As String, ByVal fieldName As String, _
                               ByVal description As String, ByVal actionType As String)
            Dim auditId As Integer = GetKey("audit_log", "audit_id")
            Using cmd As New SqlClient.SqlCommand("INSERT INTO audit_log (audit_id, screen_id, patient_id, case_id, visit_id, old_value, new_value, field_name, description, action_type, employee_id, audit_date) " & _
                                        "VALUES (@audit_id, @screen_id, @patient_id, @case_id, @visit_id, @old_value, @new_value, @field_name, @description, @action_type, @employee_id, @audit_date)", gDBConnection1)
                cmd.Parameters.AddWithValue("@audit_id", auditId)
                cmd.Parameters.AddWithValue("@screen_id", CInt(screenId))
                cmd.Parameters.AddWithValue("@patient_id", patientId)
                cmd.Parameters.AddWithValue("@case_id", caseId)
                cmd.Parameters.AddWithValue("@visit_id", visitId)
                cmd.Parameters.AddWithValue("@old_value", If(oldValue, ""))
                cmd.Parameters.AddWithValue("@new_value", If(newValue, ""))
                cmd.Parameters.AddWithValue("@field_name", If(fieldName, ""))
                cmd.Parameters.AddWithValue("@description", If(description, ""))
                cmd.Parameters.AddWithValue("@action_type", If(actionType, ""))
                cmd.Parameters.AddWithValue("@employee_id", gnEmployeeId)
                cmd.Parameters.AddWithValue("@audit_date", Now)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' The allergy categories (combo list 43) are read from combo_lists each time the combo
        ''' loads, so there is no cached copy to refresh here.
        ''' </summary>
        Public Sub ReLoadAllergyCategories()
        End Sub

#End Region

#Region " Text and values "

        ' DBNull or Nothing becomes "", anything else its text.
        Public Function sNullToEmpty(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then
                Return ""
            End If
            Return value.ToString
        End Function

        ' DBNull, Nothing or "" becomes 0, anything else its whole number.
        Public Function intNullToEmpty(ByVal value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString = "" Then
                Return 0
            End If
            Return CInt(value)
        End Function

        ' Doubles every single quote so the text can go inside a SQL string literal.
        Public Function FixQuotesForSql(ByVal value As String) As String
            If value Is Nothing Then
                Return ""
            End If
            Return value.Replace("'", "''")
        End Function

        ' How many times find occurs in text, counting non-overlapping matches.
        Public Function CountDistinctIndexesOf(ByVal find As String, ByVal text As String) As Integer
            Dim count As Integer = 0
            If String.IsNullOrEmpty(find) OrElse String.IsNullOrEmpty(text) Then
                Return 0
            End If
            Dim index As Integer = text.IndexOf(find, StringComparison.Ordinal)
            While index >= 0
                count += 1
                index = text.IndexOf(find, index + find.Length, StringComparison.Ordinal)
            End While
            Return count
        End Function

        ' "a, b, c" becomes "a, b and c".
        Public Function ReplaceLastCommaWithAnd(ByVal value As String) As String
            If value Is Nothing Then
                Return ""
            End If
            Dim index As Integer = value.LastIndexOf(",")
            If index < 0 Then
                Return value
            End If
            Return value.Substring(0, index) & " and" & value.Substring(index + 1)
        End Function

#End Region

    End Module

End Namespace
