''' <summary>
''' A form that lists subluxation listings read from the database and opens SubluxationListingEdit
''' windows to add or change them. The constructor fills the list, selects the first row if there is
''' one, and retitles the form when the global joint-dysfunction flag is set. New and Edit both
''' subscribe Populate to each edit window's Populate event, so the list can reload when that window
''' raises it.
''' </summary>
Public Class SubluxationListing

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Populate()
        ' Selecting Items(0) on an empty list would throw, so selection is guarded.
        If lvSubluxationListing.Items.Count > 0 Then
            Me.lvSubluxationListing.Focus()
            Me.lvSubluxationListing.Items(0).Selected = True
            Me.lvSubluxationListing.Select()
        End If
        bInitialized = True
        If melralin.Solutions.globals.swglobals.gUseJointDysfunction Then
            Me.Text = "Joint Dysfunction Listings"
        End If
    End Sub

    ' Flag initialization to see if this is the first time it is shown
    Private bInitialized As Boolean = False
    Public Sub Populate()
        Dim l As System.Windows.Forms.ListViewItem
        Dim sdr As SqlClient.SqlDataReader
        Dim sSQL As String

        ' clear listview and repopulate
        lvSubluxationListing.Items.Clear()

        sSQL = "select subluxation_listing_id, listing, status from subluxation_listings "
        sSQL &= " order by listing"

        sdr = melralin.solutions.swdbHelper.dbHelper.ExecuteReader(Melralin.Solutions.globals.swglobals.gDBConnection1, CommandType.Text, sSQL)

        Do While sdr.Read
            ' The id is kept as the item text so pbEdit_Click can read it back from SubItems(0).
            l = New System.Windows.Forms.ListViewItem(CStr(sdr("subluxation_listing_id")))  ' identification id

            l.SubItems.Add(sdr("listing"))
            l.SubItems.Add(Solutions.globals.swglobals.sNullToEmpty(sdr("status")))
            lvSubluxationListing.AddRow(l)
        Loop

        sdr.Close()

    End Sub

    Private Sub pbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNew.Click
        Dim lDetail As SubluxationListingEdit

        ' New passes 0 where Edit passes the selected row's id.
        lDetail = New SubluxationListingEdit(0)
        AddHandler lDetail.Populate, AddressOf Me.Populate

        Melralin.Solutions.globals.swglobals.CenterMdiWindow(lDetail)
        lDetail.Show()
    End Sub

    Private Sub pbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbEdit.Click
        Dim lDetail As SubluxationListingEdit
        ' This guard keeps SelectedIndices(0) below from failing when nothing is selected.
        If lvSubluxationListing.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
            Exit Sub
        End If

        lDetail = New SubluxationListingEdit(lvSubluxationListing.Items(lvSubluxationListing.SelectedIndices(0)).SubItems(0).Text)

        Melralin.Solutions.globals.swglobals.CenterMdiWindow(lDetail)

        AddHandler lDetail.Populate, AddressOf Me.Populate
        lDetail.Show()
    End Sub

    Private Sub lvSubluxationListing_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSubluxationListing.DoubleClick
        ' A double-click goes through the same path as Edit, including the no-selection message.
        Me.pbEdit.PerformClick()
    End Sub
End Class
