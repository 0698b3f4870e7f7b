Namespace Melralin.Solutions.swWindowControls

    ''' <summary>
    ''' Drop-down list filled from the database for ZComboBoxId and bound to a column through
    ''' SelectedValue. Its items are rows of a DataTable (item_value, item_text).
    ''' </summary>
    Public Class swComboBox
        Inherits ComboBox

        Public Property ZComboBoxId As Long
        Public Property ZColumnName As String
        Public Property ZTableName As String
        Public Property ZIsKey As Boolean
        Public Property ZControlId As Long
        Public Property ZDataType As String

        ''' <summary>
        ''' Fills the list for ZComboBoxId as it is now. A "Number" combo gets integer values, so
        ''' that they match the integer column it is bound to.
        ''' </summary>
        Public Sub LoadComboBox()
            Dim list As DataTable = GetComboList(ZComboBoxId)
            If ZDataType = "Number" AndAlso list.Columns("item_value").DataType IsNot GetType(Integer) Then
                Dim numbers As New DataTable
                numbers.Columns.Add("item_value", GetType(Integer))
                numbers.Columns.Add("item_text", GetType(String))
                For Each row As DataRow In list.Rows
                    numbers.Rows.Add(CInt(row("item_value")), row("item_text"))
                Next
                list = numbers
            End If
            Me.DataSource = Nothing
            Me.DisplayMember = "item_text"
            Me.ValueMember = "item_value"
            Me.DataSource = list
        End Sub

        ' A cleared selection (SelectedIndex or SelectedValue -1) must stay cleared, though the
        ' list's position then moves back to an item and selects it again.
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            Dim index As Integer = Me.SelectedIndex
            MyBase.OnSelectedIndexChanged(e)
            If index = -1 AndAlso Me.SelectedIndex <> -1 Then
                Me.SelectedIndex = -1
            End If
        End Sub

        ''' <summary>
        ''' Adds one item to the list LoadComboBox filled.
        ''' </summary>
        Public Sub AddItemString(ByVal value As String, ByVal display As String)
            CType(Me.DataSource, DataTable).Rows.Add(value, display)
        End Sub

        ''' <summary>
        ''' The items of list id: the language table for 36, otherwise the rows of combo_lists.
        ''' </summary>
        Public Shared Function GetComboList(ByVal id As Long) As DataTable
            Dim sql As String
            If id = 36 Then
                sql = "SELECT language_id AS item_value, description AS item_text FROM language ORDER BY sequence_no, description"
            Else
                sql = "SELECT item_value, item_text FROM combo_lists WHERE combo_box_id = @id ORDER BY seq_no"
            End If
            Dim list As New DataTable
            Using adapter As New SqlClient.SqlDataAdapter(sql, Melralin.Solutions.globals.swglobals.gDBConnection1)
                adapter.SelectCommand.Parameters.Add("@id", SqlDbType.Int).Value = CInt(id)
                adapter.Fill(list)
            End Using
            Return list
        End Function

    End Class

End Namespace
