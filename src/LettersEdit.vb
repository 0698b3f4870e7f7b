' Edits one letter record through overrides of the base form's hooks. Loading clears the tag grid,
' styles its first column as a link and refills it from letter_tags. Clicking a tag in that column
' inserts it at the caret in the letter text. New records get a key from GetKey and a sequence
' number one past the highest, and a finished save raises Populate.
Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals.swglobals

Public Class LettersEdit

    Public Event Populate()

    ''' <summary>
    ''' An id of 0 marks a new letter and only changes the caption; the id goes into txtLetterId
    ''' either way.
    ''' </summary>
    Public Sub New(ByVal pnLetterId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If pnLetterId = 0 Then
            Me.Text = "Add New Letter"
        Else
            Me.Text = "Edit Existing Letter "
        End If

        Me.txtLetterId.Text = pnLetterId.ToString

    End Sub

    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        Dim oStyle As C1.Win.C1FlexGrid.CellStyle

        ' Clearing first stops repeated loads from duplicating the tag rows.
        Me.fgTags.Rows.RemoveRange(0, Me.fgTags.Rows.Count)

        ' The style must exist before LoadLetterTags assigns it to column 0.
        oStyle = fgTags.Styles.Add("NewLink")
        oStyle.Font = New Font(fgTags.Font, FontStyle.Underline)
        oStyle.ForeColor = Color.Blue

        Call LoadLetterTags()
    End Function

    Public Overrides Function GetNewKey() As Boolean
        Dim dr As SqlClient.SqlDataReader
        Dim cmd As String
        Me.BindingContext(myDataset, ZTableName).Current("letter_id") = GetKey(ZTableName, "letter_id")
        ' For example, a highest sequence_no of 7 gives 8, while an empty table gives NULL, which
        ' becomes 1 below.
        cmd = "select max(sequence_no) + 1 from letters"
        dr = ExecuteReader(gDBConnection1, CommandType.Text, cmd)
        dr.Read()
        If dr.IsDBNull(0) = True Then
            Me.BindingContext(myDataset, ZTableName).Current("sequence_no") = 1
        Else
            Me.BindingContext(myDataset, ZTableName).Current("sequence_no") = CInt(dr.Item(0))
        End If
        dr.Close()

        Return True

    End Function

    Public Overrides Function SaveComplete() As Boolean
        RaiseEvent Populate()

    End Function

    Public Overrides Function ValidateForm() As Boolean

        ' The message is queued through AddErrorMessage, and the function still returns True.
        If Me.txtDescription.Text = vbNullString Then AddErrorMessage("Please enter a value for the Description field.")

        Return True
    End Function

    Private Sub fgTags_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgTags.Click
        Dim nCaretPosition As Short

        ' A negative row means the click missed the data rows.
        If fgTags.MouseRow < 0 Then
            Exit Sub
        End If

        If fgTags.MouseCol = 0 Then

            ' The caret is saved before the selection is replaced, so it can land after the tag: a
            ' caret at 10 with a six-character tag ends at 16.
            nCaretPosition = CShort(Me.txtLetterText.SelectionStart)
            Me.txtLetterText.SelectedText = fgTags.Item(fgTags.MouseRow, 0).ToString
            Me.txtLetterText.Focus()

            Me.txtLetterText.SelectionStart = nCaretPosition + fgTags.Item(fgTags.MouseRow, 0).ToString.Length

        End If

    End Sub

    Private Sub LoadLetterTags()
        Dim oRow As C1.Win.C1FlexGrid.Row
        Dim sSelect As String
        Dim dr As SqlClient.SqlDataReader

        Me.fgTags.Cols(0).Style = Me.fgTags.Styles("NewLink")

        sSelect = "select tag, description, sequence_no from letter_tags order by sequence_no"

        dr = ExecuteReader(gDBConnection1, CommandType.Text, sSelect)

        While dr.Read

            oRow = Me.fgTags.Rows.Add()

            ' Only tag and description are shown; sequence_no just orders the rows.
            Me.fgTags.Item(oRow.Index, 0) = sNullToEmpty(dr.Item("tag"))
            Me.fgTags.Item(oRow.Index, 1) = sNullToEmpty(dr.Item("description"))

        End While

        dr.Close()


    End Sub

End Class
