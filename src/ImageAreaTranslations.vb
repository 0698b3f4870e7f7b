' Lists every language except id 1 with a Y/N flag showing whether a translation row exists,
' either for one image area or for one option type, depending on which constructor built the form.
' Populate fills the list, and the Edit button (or a double-click) opens the matching edit form
' for the selected language. Each edit form's Populate event is wired back to Populate, so the
' flags refresh after an edit.
Imports Melralin.Solutions.globals.swglobals
Imports Melralin.Solutions.swdbhelper.dbHelper
Imports System.Data.SqlClient


Public Class ImageAreaTranslations

    ''' <summary>
    ''' The image, area, discipline and area description fields are used only in area mode; the
    ''' option type fields and _Description are used only in option mode.
    ''' </summary>
    Private _ImageId As Integer
    Private _AreasId As Integer
    Private _OptionTypeId As Integer
    Private _OptionTypeDescription As String
    Private _Description As String
    Private _Discipline As String
    Private _AreaDescription As String
    ''' <summary>
    ''' Set to True only by the area constructor, so the option constructor leaves it False and
    ''' every branch on it takes the option-type path.
    ''' </summary>
    Private bAreaTranslations As Boolean

    Public Sub New(ByVal pnImageId As Integer, ByVal pnAreasId As Integer, ByVal psDiscipline As String, ByVal psAreaDesc As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        bAreaTranslations = True
        _ImageId = pnImageId
        _AreasId = pnAreasId
        _Discipline = psDiscipline
        _AreaDescription = psAreaDesc
        Populate()

        ' Populate clears the selection, so the last row is selected here to give Edit a default
        ' target.
        If lvLanguages.Items.Count > 0 Then
            lvLanguages.Focus()
            lvLanguages.Items(lvLanguages.Items.Count - 1).Selected = True
            lvLanguages.Select()
        End If

    End Sub
    Public Sub New(ByVal pnOptionTypeId As Integer, ByVal psOptionDescription As String, ByVal psDesc As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _OptionTypeId = pnOptionTypeId
        _OptionTypeDescription = psOptionDescription
        _Description = psDesc

        Populate()

        If lvLanguages.Items.Count > 0 Then
            lvLanguages.Focus()
            lvLanguages.Items(lvLanguages.Items.Count - 1).Selected = True
            lvLanguages.Select()
        End If

    End Sub

    Public Sub Populate()

        Dim dr1 As SqlDataReader
        Dim dr2 As SqlDataReader
        Dim sSql As String
        Dim sAreaLanguageSql As String
        Dim sOptionLanguageSql As String
        Dim sTranslated As String
        Dim lvItem As ListViewItem

        lvLanguages.Items.Clear()

        ' Language id 1 is excluded from the list, so it can never be chosen for editing here.
        sSql = "select language_id, description from language where language_id <> 1 order By description ASC"
        dr1 = ExecuteReader(gDBConnection1, CommandType.Text, sSql)
        Try

        ' dr1 stays open for the whole loop, so each per-language lookup runs on the second
        ' connection instead of the first.
        Do While dr1.Read()
            sTranslated = "N"
            If bAreaTranslations Then
                sAreaLanguageSql = "select language_id from image_areas_translations where image_areas_id=" & _
                _AreasId.ToString & "and language_id=" & intNullToEmpty(dr1(0)).ToString()

                dr2 = ExecuteReader(gDBConnection2, CommandType.Text, sAreaLanguageSql)
            Else
                sOptionLanguageSql = "select language_id from image_option_translations where option_type_id=" & _
                _OptionTypeId.ToString & "and language_id=" & intNullToEmpty(dr1(0)).ToString
                dr2 = ExecuteReader(gDBConnection2, CommandType.Text, sOptionLanguageSql)
            End If
            ' Any returned row counts as translated; for example, a translation row for language 3
            ' turns that row's flag to "Y", and no row leaves "N".
            If dr2.Read Then
                sTranslated = "Y"
            End If
            dr2.Close()
            ' Column 0 holds the language id and column 1 its description, which pbConfig_Click
            ' reads back as the id (via CInt) and the display name.
            lvItem = New ListViewItem(CStr(dr1(0)))
            lvItem.SubItems.Add(CStr(dr1(1)))
            lvItem.SubItems.Add(sTranslated)
            lvLanguages.AddRow(lvItem)
        Loop
        Finally
            ' The Finally closes the outer reader even if a lookup throws partway through the
            ' list.
            dr1.Close()
        End Try
        lvLanguages.SelectedIndices.Clear()
    End Sub

    Private Sub pbConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConfig.Click
        If lvLanguages.SelectedItems.Count <= 0 Then
            MessageBox.Show("Please select a row before pressing Edit")
        Else
            If bAreaTranslations Then
                Dim frmAreaEdit As New ImageAreaEdit(_ImageId, _AreasId, _Discipline, _AreaDescription, CInt(lvLanguages.Items(lvLanguages.SelectedIndices(0)).SubItems(0).Text), _
                    lvLanguages.Items(lvLanguages.SelectedIndices(0)).SubItems(1).Text)
                CenterMdiWindow(frmAreaEdit)
                ' Subscribing Populate means the list refreshes whenever the edit form raises its
                ' Populate event.
                AddHandler frmAreaEdit.Populate, AddressOf Populate
                frmAreaEdit.Show()
            Else
                Dim frmImageTypeEdit As New ImageOptionTypesEdit(_OptionTypeId, _OptionTypeDescription, _Description, CInt(lvLanguages.Items(lvLanguages.SelectedIndices(0)).SubItems(0).Text), _
                    lvLanguages.Items(lvLanguages.SelectedIndices(0)).SubItems(1).Text)
                CenterMdiWindow(frmImageTypeEdit)
                AddHandler frmImageTypeEdit.Populate, AddressOf Populate
                frmImageTypeEdit.Show()
            End If
        End If
    End Sub

    Private Sub lvLanguages_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvLanguages.DoubleClick
        ' A double-click runs the same path as the Edit button, including the no-selection
        ' message.
        pbConfig.PerformClick()
    End Sub

End Class
