Partial Class ClinicalDecisionsEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

    Friend WithEvents pbAddMedication As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents lvMedications As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents pbAdd As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents cmbStatus As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents SwLabel24 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents SwGroupBox6 As Melralin.Solutions.swWindowControls.swGroupBox
    Friend WithEvents cbIncludeDate As Melralin.Solutions.swWindowControls.swCheckBox
    Friend WithEvents lblTo As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblFrom As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents dtpFromDate As Melralin.Solutions.swWindowControls.swDateTimePicker
    Friend WithEvents dtpToDate As Melralin.Solutions.swWindowControls.swDateTimePicker
    Friend WithEvents txtRuleType As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents cmbFreqPeriod As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents txtFreqCount As Melralin.Solutions.swWindowControls.swTextBox
    Friend WithEvents lblFreq As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents lblDash As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents pbRemoveAllergy As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents pbAddAllergy As Melralin.Solutions.swWindowControls.swButton
    Friend WithEvents lvAllergyList As Melralin.Solutions.swWindowControls.swListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SwLabel35 As Melralin.Solutions.swWindowControls.swLabel
    Friend WithEvents cmbMedAllergy As Melralin.Solutions.swWindowControls.swComboBox
    Friend WithEvents tbPatientReminders As Melralin.Solutions.swWindowControls.swTabControl
    Friend WithEvents AllergyTab As System.Windows.Forms.TabPage
End Class
