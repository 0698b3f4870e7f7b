' Links subluxation listings to one subluxation area and keeps their order within it. LoadOptions
' fills the area combo and a parallel id list, and choosing an area copies its id into
' txtSubluxationAreaId, which every query reads, then reloads both list views. Select inserts rows
' into subluxation_area_listings with the next seq_no, unselect deletes rows and closes the gap,
' and the up and down buttons swap seq_no with a neighbour. Each change is written to the database
' first and the lists are then rebuilt from it.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports melralin.solutions.swdbhelper.dbHelper
Imports melralin.solutions.globals
Imports Melralin.Solutions.swWindowControls

Public Class SubluxationMapping
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    ''' <summary>
    ''' Area id passed to the constructor, used by LoadOptions to choose the starting combo entry
    ''' and overwritten whenever the combo changes.
    ''' </summary>
    Private _SubluxationAreaId As Integer
    Private _ImageAreasId As Integer
    Private _SubluxationListingId As Integer
    ''' <summary>
    ''' Ids of the areas in the same order as cmbAreas.Items, so combo index i maps to the id at
    ''' index i. Inside New the parameter of the same name hides this field, which is why the
    ''' constructor assigns _SubluxationAreaId.
    ''' </summary>
    Private SubluxationAreaId As New ArrayList()
    Private _SelectedOptionType As String
    ''' <summary>
    ''' Raised only after listings are added or removed, not after reordering or an area change.
    ''' </summary>
    Public Event Populate()

    Public Sub New(ByVal SubluxationAreaId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _SubluxationAreaId = SubluxationAreaId
        ' Lets several available listings be chosen at once, so one Select click inserts them all.
        Me.lvSubluxationListingsAvailable.MultiSelect = True
    End Sub

    ''' <summary>
    ''' Runs after the base form has loaded; LoadOptions sets the combo index, and that change is
    ''' what triggers the first fill of both lists.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean
        'Put your form additions/modifications here for the event when data is 
        'loaded from the database.  Not for New.
        'NOTE:  If coding in this event, you are overriding the original
        'event and your code will execute after ALL the screenparts load

        LoadOptions()

    End Function

    ''' <summary>
    ''' Lists the listings linked to the current area, ordered by seq_no (column 3). Sub-item 0
    ''' holds the listing id and sub-item 2 the seq_no; the unselect, up and down handlers read
    ''' both.
    ''' </summary>
    Public Sub PopulateSelected()
        Dim rdr As SqlDataReader
        Dim item As ListViewItem

        Dim sql As String
        Dim i As Integer
        Me.lvSubluxationListingsSelected.Items.Clear()
        sql = "select a.subluxation_listing_id, listing, seq_no from subluxation_area_listings a, subluxation_listings b " & _
         "where a.subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & "  and a.subluxation_listing_id = b.subluxation_listing_id order by 3"
        rdr = ExecuteReader(gDBConnection1, CommandType.Text, sql)
        Try
        While rdr.Read
            item = New ListViewItem(CStr(rdr("subluxation_listing_id")))
            item.SubItems.Add(CStr(rdr("listing")))
            item.SubItems.Add(CStr(rdr("seq_no")))
            Me.lvSubluxationListingsSelected.AddRow(item)

        End While
        Finally
            rdr.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Lists active listings not yet linked to the current area, sorted by listing text, so a
    ''' listing appears in exactly one of the two views for that area.
    ''' </summary>
    Public Sub PopulateAvailable()
        Dim rdr As SqlDataReader
        Dim item As ListViewItem

        Dim sql As String
        Dim i As Integer
        Me.lvSubluxationListingsAvailable.Items.Clear()
        sql = "select subluxation_listing_id, listing from subluxation_listings a " & _
         " where status = 'Active' and not exists (select * from subluxation_area_listings b where subluxation_area_id =  " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and a.subluxation_listing_id = b.subluxation_listing_id) order by 2"
        rdr = ExecuteReader(gDBConnection1, CommandType.Text, sql)
        Try
        While rdr.Read
            item = New ListViewItem(CStr(rdr("subluxation_listing_id")))
            item.SubItems.Add(CStr(rdr("listing")))
            Me.lvSubluxationListingsAvailable.AddRow(item)

        End While
        Finally
            rdr.Close()
        End Try
    End Sub


    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click
        SelectCategories()
    End Sub
    Private Sub SelectCategories()
        Dim rdr As SqlDataReader
        Dim sql As String
        Dim seqNo As Integer
        Dim item As ListViewItem

        Try
            For Each item In Me.lvSubluxationListingsAvailable.SelectedItems

                ' Queried again for each item so that every insert goes after the one before it.
                ' For example, with seq_no 1 to 3 already present, two chosen listings get 4 and
                ' then 5.
                sql = "select max(seq_no) + 1 from subluxation_area_listings where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString
                rdr = ExecuteReader(gDBConnection1, CommandType.Text, sql)
                rdr.Read()
                seqNo = intNullToEmpty(rdr(0))
                ' For an Integer, Nothing equals 0, so both tests catch the empty-area case and
                ' the first listing gets 1.
                If seqNo = 0 Or seqNo = Nothing Then seqNo = 1
                rdr.Close()

                sql = "Insert into subluxation_area_listings(subluxation_listing_id, subluxation_area_id, seq_no) values (" & CInt(item.SubItems(0).Text).ToString & ", " & CInt(Me.txtSubluxationAreaId.Text).ToString & ", " & seqNo.ToString & ")"
                ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
            Next
        Catch ex As Exception
            ' An error stops the loop, but rows already inserted remain and the lists are still
            ' reloaded below.
            MessageBox.Show(ex.Message)
        End Try

        PopulateSelected()
        PopulateAvailable()
        RaiseEvent Populate()
    End Sub
    Private Sub btnUnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnSelect.Click
        Dim s As Short
        Dim rdr As SqlDataReader
        Dim sql As String
        Dim item As ListViewItem

        Try
            If Me.lvSubluxationListingsSelected.SelectedIndices.Count > 0 Then
                ' Walks the selection from the highest index down so that the seq_no values shown,
                ' which are not refreshed inside the loop, stay correct. For example, with 1 to 5
                ' and rows 2 and 4 removed, deleting 4 first moves 5 to 4, then deleting 2 moves 3
                ' and 4 to 2 and 3, leaving 1 to 3 with no gap.
                For s = Me.lvSubluxationListingsSelected.SelectedIndices.Count - 1 To 0 Step -1
                    sql = "delete from subluxation_area_listings where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and subluxation_listing_id = " & CInt(Me.lvSubluxationListingsSelected.Items(Me.lvSubluxationListingsSelected.SelectedIndices(s)).SubItems(0).Text).ToString
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                    sql = "update subluxation_area_listings set seq_no = seq_no - 1 where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and seq_no > " & CInt(Me.lvSubluxationListingsSelected.Items(Me.lvSubluxationListingsSelected.SelectedIndices(s)).SubItems(2).Text).ToString
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        PopulateSelected()
        PopulateAvailable()
        RaiseEvent Populate()

    End Sub

    ''' <summary>
    ''' Swaps the seq_no of the first selected listing with the one shown above it; the top row has
    ''' nothing to swap with and returns. The ids and seq_no values come from the list text through
    ''' implicit conversion.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
        If Me.lvSubluxationListingsSelected.Items.Count > 0 Then
            Dim previousSeq As Integer
            Dim thisSeq As Integer
            Dim id As Integer
            Dim sql As String
            Dim intIndex As Integer

            Dim previousId As Integer
            If Me.lvSubluxationListingsSelected.SelectedItems.Count > 0 Then
                intIndex = Me.lvSubluxationListingsSelected.SelectedIndices(0)
                'lookup the id from explanations for the item we are running
                id = Me.lvSubluxationListingsSelected.SelectedItems(0).Text

                If intIndex = 0 Then
                    Exit Sub
                Else
                    'lookup the id from explanations for the item above the one we are updating
                    previousId = Me.lvSubluxationListingsSelected.Items(intIndex - 1).Text
                End If

                thisSeq = Me.lvSubluxationListingsSelected.Items(intIndex).SubItems(2).Text
                previousSeq = Me.lvSubluxationListingsSelected.Items(intIndex - 1).SubItems(2).Text
                Try
                    'now update this item to the previous sequence #
                    sql = "update subluxation_area_listings set seq_no = " & previousSeq.ToString & " where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and subluxation_listing_id = " & id.ToString
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

                    'now update the previous item with the this sequence #

                    sql = "update subluxation_area_listings set seq_no = " & thisSeq.ToString & "where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and subluxation_listing_id = " & previousId.ToString
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                Catch ex As Exception
                    ' Errors are handed to GlobalErrorHandler, and the list is rebuilt below in
                    ' either case.
                    GlobalErrorHandler(ex)
                End Try

                'we are being lazy here, selecting everything and doing it again.  Probably should just swap in the grid
                PopulateSelected()
                Me.lvSubluxationListingsSelected.Focus()
                ' After the reload, rows are ordered by seq_no again, so the moved listing now
                ' sits one row higher; reselecting it allows repeated clicks.
                Me.lvSubluxationListingsSelected.Items(intIndex - 1).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the up handler: the swap is with the row below, and the last row returns without
    ''' change. previousId here holds the id of the next row.
    ''' </summary>
    Private Sub BtnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDown.Click
        If Me.lvSubluxationListingsSelected.Items.Count > 0 Then
            Dim previousSeq As Integer
            Dim thisSeq As Integer
            Dim id As Integer
            Dim sql As String
            Dim intIndex As Integer

            Dim previousId As Integer
            If Me.lvSubluxationListingsSelected.SelectedItems.Count > 0 Then
                intIndex = Me.lvSubluxationListingsSelected.SelectedIndices(0)
                'lookup the id from explanations for the item we are running
                id = Me.lvSubluxationListingsSelected.SelectedItems(0).Text

                If intIndex = Me.lvSubluxationListingsSelected.Items.Count - 1 Then
                    Exit Sub
                Else
                    'lookup the id from explanations for the item below the one we are updating
                    previousId = Me.lvSubluxationListingsSelected.Items(intIndex + 1).Text
                End If

                thisSeq = Me.lvSubluxationListingsSelected.Items(intIndex).SubItems(2).Text
                previousSeq = Me.lvSubluxationListingsSelected.Items(intIndex + 1).SubItems(2).Text
                Try
                    'now update this item to the next sequence #
                    sql = "update subluxation_area_listings set seq_no = " & previousSeq.ToString & " where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and subluxation_listing_id = " & id.ToString
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)

                    'now update the next item with the this sequence #

                    sql = "update subluxation_area_listings set seq_no = " & thisSeq.ToString & " where subluxation_area_id = " & CInt(Me.txtSubluxationAreaId.Text).ToString & " and subluxation_listing_id = " & previousId.ToString
                    ExecuteNonQuery(gDBConnection1, CommandType.Text, sql)
                Catch ex As Exception
                    GlobalErrorHandler(ex)
                End Try

                'we are being lazy here, selecting everything and doing it again.  Probably should just swap in the grid
                PopulateSelected()
                Me.lvSubluxationListingsSelected.Focus()
                Me.lvSubluxationListingsSelected.Items(intIndex + 1).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads areas in seq_no order, adding each id to the ArrayList and each name to the combo at
    ''' the same position. i counts the rows, so intSelectedIndex becomes the position of the
    ''' constructor's area id, or stays 0 (the first area) when no row matches.
    ''' </summary>
    Private Sub LoadOptions()
        Dim sql As String
        Dim rdr As SqlDataReader
        Dim i As Integer
        Dim intSelectedIndex As Integer

        sql = "select subluxation_area_id, area, seq_no from subluxation_areas order by seq_no"
        rdr = ExecuteReader(gDBConnection1, CommandType.Text, sql)
        While rdr.Read
            SubluxationAreaId.Add(rdr(0))
            Me.cmbAreas.Items.Add(sNullToEmpty(rdr(1)))
            ' GetInt32 requires subluxation_area_id to be read as a 32-bit integer.
            If _SubluxationAreaId = rdr.GetInt32(0) Then
                intSelectedIndex = i
            End If

            i += 1
        End While
        rdr.Close()
        ' Changing the index raises cmbAreas_SelectedIndexChanged, which loads both lists.
        Me.cmbAreas.SelectedIndex = intSelectedIndex
    End Sub

    ''' <summary>
    ''' The text box is set before the populate calls because both of them take the area id from it.
    ''' </summary>
    Private Sub cmbAreas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAreas.SelectedIndexChanged
        Me.txtSubluxationAreaId.Text = SubluxationAreaId(Me.cmbAreas.SelectedIndex).ToString
        _SubluxationAreaId = SubluxationAreaId(Me.cmbAreas.SelectedIndex)
        PopulateSelected()
        PopulateAvailable()
    End Sub
End Class
