Imports System.Data.SqlClient
Imports melralin.solutions.globals
Imports melralin.solutions.swdbhelper
Imports melralin.solutions.swWindowControls
''' <summary>
''' Edits the 24 description texts held in roland_morris_text for one language. The constructor
''' stores the language id in txtLanguageId and then fills txt1 to txt24 from the database, matching
''' each row's roland_morris_id to the box with that number. When the base form finishes a save,
''' SaveComplete walks the form's controls and upserts the text of each 200-character swTextBox,
''' keyed by that box's ZColumnName and the same language id, and then raises Populate. Loading and
''' saving both read txtLanguageId, so it has to be set before either one runs.
''' </summary>
Public Class RolandMorrisEdit
    Inherits swfrmStandardSave.swfrmStandardSave

    ''' <summary>
    ''' Raised only at the end of SaveComplete, after every statement box has been written, so a
    ''' handler that re-reads the table sees the saved texts.
    ''' </summary>
    Public Event Populate()

    Public Sub New(ByVal pnLanguageId As Int32, ByVal psLanguageDesc As String)
        MyBase.New()
        Me.InitializeComponent()
        ' The language button is shown when kiosk language selection is on, but the next check can
        ' hide it again.
        If gEnableKioskLanguageSelect = True Then
            pbLanguage.Visible = True
        End If
        ' The title gets a suffix and the button is hidden only when a description is given and
        ' the id is above 1; for id 2 with description D, the title becomes the original text
        ' followed by " - D".
        If Not psLanguageDesc = "" And pnLanguageId > 1 Then
            Me.Text = Me.Text & " - " & psLanguageDesc
            pbLanguage.Visible = False
        End If

        ' This has to run before LoadStatements, whose query reads the id back from this box;
        ' every later save is scoped by the same box.
        txtLanguageId.Text = pnLanguageId

        Me.LoadStatements()

        Me.bManualSave = True
    End Sub

#Region "LoadComplete "

    ''' <summary>
    ''' bnew is not read here; the only thing set is ZTableName.
    ''' </summary>
    Public Overrides Function LoadComplete(ByVal bnew As Boolean) As Boolean

        '****---- you must set this value in the LoadComplete Event.
        'bnew value is used to determine whether to insert a new reocrd,
        ' or update an existing one
        Me.ZTableName = "X"

    End Function

#End Region

#Region "SaveComplete"
    Public Overrides Function SaveComplete() As Boolean

        ' The writes happen before Populate is raised so that listeners see the new texts; the
        ' method then returns True whatever was written.
        UpdateStatements(Me)
        RaiseEvent Populate()

        Return True
    End Function

    Private Sub LoadStatements()
        Dim sSql1 As String
        Dim reader1 As SqlDataReader

        ' Rows come back ordered by roland_morris_id; the language id is pasted straight from
        ' txtLanguageId into the SQL text, so that box must hold a number.
        sSql1 = "select roland_morris_id, description from roland_morris_text " & _
         " where language_id=" & txtLanguageId.Text & " order by 1 "

        reader1 = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, sSql1)
        ' Each row is routed to the box whose number equals its id, so id 7 fills txt7. Ids
        ' outside 1 to 24 match no branch and are skipped. A box with no matching row keeps the
        ' text it already had, and if an id appears twice, the later row wins.
        Do While reader1.Read

            ' Both branches leave the box holding sNullToEmpty of the description, so a null or
            ' empty description clears it; the same pattern repeats for each id below.
            If intNullToEmpty(reader1(0)) = 1 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt1.Text = sNullToEmpty(reader1(1))
                Else
                    txt1.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 2 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt2.Text = sNullToEmpty(reader1(1))
                Else
                    txt2.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 3 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt3.Text = sNullToEmpty(reader1(1))
                Else
                    txt3.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 4 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt4.Text = sNullToEmpty(reader1(1))
                Else
                    txt4.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 5 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt5.Text = sNullToEmpty(reader1(1))
                Else
                    txt5.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 6 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt6.Text = sNullToEmpty(reader1(1))
                Else
                    txt6.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 7 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt7.Text = sNullToEmpty(reader1(1))
                Else
                    txt7.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 8 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt8.Text = sNullToEmpty(reader1(1))
                Else
                    txt8.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 9 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt9.Text = sNullToEmpty(reader1(1))
                Else
                    txt9.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 10 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt10.Text = sNullToEmpty(reader1(1))
                Else
                    txt10.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 11 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt11.Text = sNullToEmpty(reader1(1))
                Else
                    txt11.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 12 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt12.Text = sNullToEmpty(reader1(1))
                Else
                    txt12.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 13 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt13.Text = sNullToEmpty(reader1(1))
                Else
                    txt13.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 14 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt14.Text = sNullToEmpty(reader1(1))
                Else
                    txt14.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 15 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt15.Text = sNullToEmpty(reader1(1))
                Else
                    txt15.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 16 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt16.Text = sNullToEmpty(reader1(1))
                Else
                    txt16.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 17 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt17.Text = sNullToEmpty(reader1(1))
                Else
                    txt17.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 18 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt18.Text = sNullToEmpty(reader1(1))
                Else
                    txt18.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 19 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt19.Text = sNullToEmpty(reader1(1))
                Else
                    txt19.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 20 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt20.Text = sNullToEmpty(reader1(1))
                Else
                    txt20.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 21 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt21.Text = sNullToEmpty(reader1(1))
                Else
                    txt21.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 22 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt22.Text = sNullToEmpty(reader1(1))
                Else
                    txt22.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 23 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt23.Text = sNullToEmpty(reader1(1))
                Else
                    txt23.Text = ""
                End If
            End If

            If intNullToEmpty(reader1(0)) = 24 Then
                If sNullToEmpty(reader1(1)) <> "" Then
                    txt24.Text = sNullToEmpty(reader1(1))
                Else
                    txt24.Text = ""
                End If
            End If

        Loop

        ' Closing releases the reader once every row has been routed to its box.
        reader1.Close()

    End Sub

    ''' <summary>
    ''' Recursion goes only into TabPage and TabControl children. Statement boxes must therefore sit
    ''' directly on the form or inside tabs to be saved; boxes inside other containers are never
    ''' visited.
    ''' </summary>
    Private Sub UpdateStatements(ByVal ctl As Control)
        Dim ctlChild As Control
        Dim sSql As String

        For Each ctlChild In ctl.Controls
            If TypeOf ctlChild Is System.Windows.Forms.TabPage Then
                Me.UpdateStatements(ctlChild)
            ElseIf TypeOf ctlChild Is System.Windows.Forms.TabControl Then
                Me.UpdateStatements(ctlChild)
            End If

            If TypeOf ctlChild Is swTextBox Then
                ' A MaxLength of 200 is what marks a box as a statement. Its ZColumnName supplies
                ' the roland_morris_id, which is placed into the SQL without quotes.
                If CType(ctlChild, swTextBox).MaxLength = 200 Then

                    ' A single batch either updates the existing row for this id and language or
                    ' inserts a new one with row_version 1. For example, ZColumnName 7 with
                    ' language 2 touches only the row (7, 2). The text passes through
                    ' FixQuotesForSql before it is placed between single quotes.
                    sSql = "if exists(select language_id from roland_morris_text" & _
                           " where roland_morris_id = " & CType(ctlChild, swTextBox).ZColumnName & _
                           " and language_id=" & txtLanguageId.Text & _
                           ") update roland_morris_text set description = '" & FixQuotesForSql(ctlChild.Text) & "'" & _
                           " where roland_morris_id = " & CType(ctlChild, swTextBox).ZColumnName & _
                           " and language_id=" & txtLanguageId.Text & _
                           "  Else  insert into roland_morris_text " & _
                           "(roland_morris_id, language_id,description,row_version) " & _
                           " values (" & CType(ctlChild, swTextBox).ZColumnName & "," & _
                           txtLanguageId.Text & _
                           ",'" & FixQuotesForSql(ctlChild.Text) & _
                           "',1) "

                    ' Each statement box is sent as its own command, so a full save makes one call
                    ' per box.
                    dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, sSql)

                End If
            End If
        Next

    End Sub

#End Region

    Private Sub pbLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLanguage.Click
        ' Opens DailyLivingTranslations without blocking, centred by CenterMdiWindow; this form
        ' does not wait for it to close or reload its texts afterwards.
        Dim frm As New DailyLivingTranslations
        CenterMdiWindow(frm)
        frm.Show()
    End Sub

End Class
