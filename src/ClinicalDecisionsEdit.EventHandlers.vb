' Event handlers for a form that builds clinical decision criteria: moving codes between an
' available grid and a query grid, adding and removing rows in the lab result, medication and
' allergy lists, and showing or enabling the age and date inputs. Each handler reads and writes
' the form's controls directly. ResetFields restores every criterion input to an empty state with
' And chosen. The age handler acts only once bLoadComplete is true.
Imports System.Windows.Forms

Partial Public Class ClinicalDecisionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

#Region " Member Variables "

#End Region

#Region " Event Handlers "

    Public Delegate Sub UpdateDecisionListEventHandler()

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnAdd.Click
        ' Unlike the remove handler, the current RowSel is passed to moveGridSelection without a
        ' range check.
        moveGridSelection(Me.fgAvailableCodes, Me.fgQueryCodes, Me.fgAvailableCodes.RowSel)

        Return

    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnRemove.Click
        ' A RowSel of zero or less is rejected, so moveGridSelection is only called with row 1 or
        ' higher.
        If Not (Me.fgQueryCodes.RowSel > 0) Then

            MessageBox.Show("Please select a medication to add.")
            Return

        End If

        moveGridSelection(Me.fgQueryCodes, Me.fgAvailableCodes, Me.fgQueryCodes.RowSel)

        Return

    End Sub

    Private Sub cmbAgeSearchType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAgeSearchType.SelectedIndexChanged
        ' Without this guard, the SelectedIndexChanged events raised while loading would hide the
        ' end box and wipe the age values.
        If bLoadComplete Then
            ' Only "Between" uses a second bound, so every other choice hides txtAgeEnd and its
            ' label. Both boxes are then cleared, so a value typed under the previous mode is not
            ' carried over.
            If cmbAgeSearchType.Text = "Between" Then
                lblAnd.Visible = True
                txtAgeEnd.Visible = True
            Else
                lblAnd.Visible = False
                txtAgeEnd.Visible = False
            End If

            txtAgeBegin.Clear()
            txtAgeEnd.Clear()
        End If
    End Sub

    Private Sub pbAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAdd.Click

        ' All three inputs must be filled in, or the click does nothing. For example, a test name,
        ' ">" and "7.5" become one row with those three columns.
        If cmbTestName.Text <> "" And cmbLogicalValueExpression.Text <> "" And txtResultValue.Text <> "" Then
            Dim objItem As New ListViewItem(cmbTestName.Text)
            objItem.SubItems.Add(cmbLogicalValueExpression.Text)
            objItem.SubItems.Add(txtResultValue.Text)
            lvLabResultSearch.AddRow(objItem)
            ' Clearing the inputs after each add readies them for the next criterion.
            txtResultValue.Clear()
            cmbTestName.SelectedValue = -1
            cmbLogicalValueExpression.SelectedIndex = -1
        End If

    End Sub

    Private Sub pbRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRemove.Click
        If lvLabResultSearch.Items.Count > 0 Then
            If lvLabResultSearch.SelectedItems.Count > 0 Then
                ' Only the first selected row is removed. The inner count check alone is enough to
                ' keep SelectedIndices(0) in range.
                lvLabResultSearch.Items(lvLabResultSearch.SelectedIndices(0)).Remove()
            End If
        End If
    End Sub

    Private Sub cbIncludeDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIncludeDate.CheckedChanged
        If cbIncludeDate.Checked = True Then
            lblFrom.Enabled = True
            lblTo.Enabled = True
            dtpFromDate.Enabled = True
            dtpToDate.Enabled = True
        Else
            lblFrom.Enabled = False
            lblTo.Enabled = False
            dtpFromDate.Enabled = False
            dtpToDate.Enabled = False
        End If
    End Sub

    Private Sub pbAddMedication_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAddMedication.Click
        Dim oObjItem As ListViewItem

        ' An empty combo text adds nothing. Otherwise the text, not the selected value, becomes
        ' the row.
        If cmbMedications.Text = "" Then Exit Sub
        oObjItem = New ListViewItem(cmbMedications.Text)
        Me.lvMedications.AddRow(oObjItem)
        cmbMedications.SelectedValue = -1
    End Sub

    Private Sub pbRemoveMedication_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRemoveMedication.Click
        If lvMedications.Items.Count > 0 Then
            If lvMedications.SelectedItems.Count > 0 Then
                lvMedications.Items(lvMedications.SelectedIndices(0)).Remove()
            End If
        End If
    End Sub

    Private Sub pbAddAllergy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAddAllergy.Click
        Dim oObjItem As ListViewItem

        ' This works like the medication add but fills the allergy list.
        If cmbMedAllergy.Text = "" Then Exit Sub
        oObjItem = New ListViewItem(cmbMedAllergy.Text)
        Me.lvAllergyList.AddRow(oObjItem)
        cmbMedAllergy.SelectedValue = -1
    End Sub

    Private Sub pbRemoveAllergy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRemoveAllergy.Click
        If lvAllergyList.Items.Count > 0 Then
            If lvAllergyList.SelectedItems.Count > 0 Then
                lvAllergyList.Items(lvAllergyList.SelectedIndices(0)).Remove()
            End If
        End If
    End Sub

    Private Sub dtpFromDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged
        ' Keeps the end date from being set before the start date. DateTimePicker raises a To
        ' value that falls below the new MinDate.
        dtpToDate.MinDate = dtpFromDate.Value
    End Sub

    Private Sub ResetFields()
        cmbMedications.SelectedValue = -1
        cmbMedAllergy.SelectedValue = -1
        cmbTestName.SelectedValue = -1
        cmbRace.Text = ""
        cmbAgeSearchType.SelectedIndex = -1
        cmbLanguage.SelectedValue = -1
        cmbEthnicity.SelectedValue = -1
        cmbCategories.SelectedValue = -1
        cmbLogicalValueExpression.SelectedIndex = -1
        lvPatientList.Items.Clear()
        lvLabResultSearch.Items.Clear()
        fgQueryCodes.Clear(C1.Win.C1FlexGrid.ClearFlags.UserData)
        txtResultValue.Clear()
        rbMale.Checked = False
        rbFemale.Checked = False
        rbAll.Checked = False
        rbOr.Checked = False
        ' After a reset, criteria are combined with And by default.
        rbAnd.Checked = True
        txtAgeBegin.Clear()
        txtAgeEnd.Clear()
        txtContains.Clear()
        txtIcdCode.Clear()
    End Sub

#End Region

End Class
