' Shows each ending phrase with its type description in a list view, sorted by description, and
' lists types that have no phrase under a blank id. The constructor fills the list and selects the
' first row. Edit or a double-click opens an edit form for the selected row, and the Types button
' opens the types form. Both child forms get Populate attached as an event handler, so the list
' reloads when they raise that event.
Imports Microsoft.VisualBasic
Imports System 
Imports System.ComponentModel 
Imports System.Windows.Forms
Imports Melralin.Solutions.swWindowControls
Imports Melralin.Solutions.globals

''' <summary>
''' Summary description for EndingPhrases.
''' </summary>
Public Class EndingPhrases

	Public Sub New()
		MyBase.New()

		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()

		Me.Populate()

		If Me.lvEndingPhrases.Items.Count > 0 Then
			Me.lvEndingPhrases.Focus()
			Me.lvEndingPhrases.Items(0).Selected = True
			Me.lvEndingPhrases.Select()
		End If



	End Sub 

       Sub Populate()

           Dim rsEndingPhrases As SqlClient.SqlDataReader
           Dim sql As String
           Dim item As ListViewItem

           Me.lvEndingPhrases.Items.Clear()

           ' The second branch of the union adds each type that has no phrase, with a null id;
           ' order by 2 sorts on the description column.
           sql = String.Concat("select Ending_id, b.description, b.Ending_type_id", _
               " from Ending_phrases a, Ending_types b", _
               " where a.Ending_type_id = b.Ending_type_id", _
               " union all", _
               " select null, description, Ending_type_id from Ending_types a where not exists", _
               " (select * from Ending_phrases b where a.Ending_type_id = b.Ending_type_id)", _
               " order by 2")

           rsEndingPhrases = melralin.solutions.swdbhelper.dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sql)
           Try

           Do While rsEndingPhrases.Read()

               ' Columns go id, type id, description; the Edit handler reads subitems 0, 2 and 1
               ' by these positions.
               item = New ListViewItem(intNullToEmpty(rsEndingPhrases("Ending_id")))
               item.SubItems.Add(rsEndingPhrases("Ending_type_id"))
               item.SubItems.Add(rsEndingPhrases("description"))

               Me.lvEndingPhrases.AddRow(item)

           Loop

           Finally
               ' Closed in Finally so the reader is released even if reading a row throws.
               rsEndingPhrases.Close()
           End Try

       End Sub

	Private Sub pbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEdit.Click
		Dim newform As EndingPhrasesEdit

		If Me.lvEndingPhrases.SelectedItems.Count <= 0 Then
			MessageBox.Show("Please select a row before pressing Edit")
			Return
		End If

           newform = New EndingPhrasesEdit(CInt(Me.lvEndingPhrases.Items(Me.lvEndingPhrases.SelectedIndices(0)).SubItems(0).Text), Me.lvEndingPhrases.Items(Me.lvEndingPhrases.SelectedIndices(0)).SubItems(2).Text, CInt(Me.lvEndingPhrases.Items(Me.lvEndingPhrases.SelectedIndices(0)).SubItems(1).Text))
		Call CenterMdiWindow(newform)
           AddHandler newform.Populate, AddressOf Me.Populate
		newform.Show()

	End Sub

	Private Sub lvEndingPhrases_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvEndingPhrases.DoubleClick
		' Reuses the Edit button's check that a row is selected.
		Me.pbEdit.PerformClick()
	End Sub

	Private Sub pbTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbTypes.Click
		Dim newform As New EndingTypes

		Call CenterMdiWindow(newform)
           AddHandler newform.PopulatePhrases, AddressOf Me.Populate
		newform.Show()

	End Sub

End Class
