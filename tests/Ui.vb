Imports System.Reflection

' What the tests do as a user would: open screens from the main menu, answer message boxes.
Public Module Ui

    ' Clicks a main-menu item and returns the screen it opened.
    Public Function OpenFromMenu(Of T As Form)(ByVal item As ToolStripMenuItem) As T
        item.PerformClick()
        Return TestHost.Main.MdiChildren.OfType(Of T)().Last()
    End Function

    ' Returns the newest open form of a type (screens opened by other screens).
    Public Function Newest(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ' Runs an action, answering each message box it shows with the given result; returns the texts shown.
    Public Function Answering(ByVal result As DialogResult, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           seen.Add(CStr(text.GetValue(f)))
                                           f.DialogResult = result
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ' Runs a query on the program's own connection and returns its first value.
    Public Function Scalar(ByVal sql As String, ByVal ParamArray parameters() As SqlParameter) As Object
        Using cmd As New SqlCommand(sql, gDBConnection1)
            cmd.Parameters.AddRange(parameters)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function P(ByVal name As String, ByVal value As Object) As SqlParameter
        Return New SqlParameter(name, value)
    End Function

    ' Selects the one list row whose first (hidden id) column holds id.
    Public Sub SelectId(ByVal lv As ListView, ByVal id As Object)
        lv.SelectedItems.Clear()
        For Each item As ListViewItem In lv.Items
            item.Selected = (item.Text = CStr(id))
        Next
    End Sub

    ' The ids (first, hidden column) of a list's rows, in order.
    Public Function Ids(ByVal lv As ListView) As List(Of String)
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
    End Function

    ' Saves an edit screen as its Save button does, answering OK to any message; returns the messages shown.
    Public Function SaveForm(ByVal f As Melralin.Solutions.swfrmStandardSave.swfrmStandardSave) As List(Of String)
        Return Answering(DialogResult.OK, Sub() f.Save())
    End Function

End Module
