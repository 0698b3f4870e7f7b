<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents msMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClinical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miClinicalDecisions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPatientReminders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miAlerts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPlans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miMedication As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miReactions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEducation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLetters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miNoteTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNarratives As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miIntroductionPhrases As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEndingPhrases As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrognosisPhrases As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCustomScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExam As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDutiesUnderDuress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLossOfEnjoyment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFunctionalLevels As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRolandMorris As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miExercises As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSubluxationAreas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSubluxationListings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miViewTests As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDisciplines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImageAreaOptionCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPractice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miMUSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPostSignature As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miWaitingRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miExternalEntities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRooms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLanguages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLabelOptions As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.msMain = New System.Windows.Forms.MenuStrip
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClinical = New System.Windows.Forms.ToolStripMenuItem
        Me.miClinicalDecisions = New System.Windows.Forms.ToolStripMenuItem
        Me.miPatientReminders = New System.Windows.Forms.ToolStripMenuItem
        Me.miAlerts = New System.Windows.Forms.ToolStripMenuItem
        Me.miPlans = New System.Windows.Forms.ToolStripMenuItem
        Me.miMedication = New System.Windows.Forms.ToolStripMenuItem
        Me.miReactions = New System.Windows.Forms.ToolStripMenuItem
        Me.miEducation = New System.Windows.Forms.ToolStripMenuItem
        Me.miLetters = New System.Windows.Forms.ToolStripMenuItem
        Me.miNoteTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNarratives = New System.Windows.Forms.ToolStripMenuItem
        Me.miIntroductionPhrases = New System.Windows.Forms.ToolStripMenuItem
        Me.miEndingPhrases = New System.Windows.Forms.ToolStripMenuItem
        Me.miPrognosisPhrases = New System.Windows.Forms.ToolStripMenuItem
        Me.miCustomScreen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExam = New System.Windows.Forms.ToolStripMenuItem
        Me.miDutiesUnderDuress = New System.Windows.Forms.ToolStripMenuItem
        Me.miLossOfEnjoyment = New System.Windows.Forms.ToolStripMenuItem
        Me.miFunctionalLevels = New System.Windows.Forms.ToolStripMenuItem
        Me.miRolandMorris = New System.Windows.Forms.ToolStripMenuItem
        Me.miExercises = New System.Windows.Forms.ToolStripMenuItem
        Me.miSubluxationAreas = New System.Windows.Forms.ToolStripMenuItem
        Me.miSubluxationListings = New System.Windows.Forms.ToolStripMenuItem
        Me.miViewTests = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImages = New System.Windows.Forms.ToolStripMenuItem
        Me.miDisciplines = New System.Windows.Forms.ToolStripMenuItem
        Me.miImageAreaOptionCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPractice = New System.Windows.Forms.ToolStripMenuItem
        Me.miMUSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.miPostSignature = New System.Windows.Forms.ToolStripMenuItem
        Me.miWaitingRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.miExternalEntities = New System.Windows.Forms.ToolStripMenuItem
        Me.miRooms = New System.Windows.Forms.ToolStripMenuItem
        Me.miLanguages = New System.Windows.Forms.ToolStripMenuItem
        Me.miLabelOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.msMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMain
        '
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClinical, Me.mnuNarratives, Me.mnuExam, Me.mnuImages, Me.mnuPractice, Me.mnuWindow})
        Me.msMain.MdiWindowListItem = Me.mnuWindow
        Me.msMain.Name = "msMain"
        Me.msMain.TabIndex = 0
        '
        'mnuClinical
        '
        Me.mnuClinical.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClinicalDecisions, Me.miPatientReminders, Me.miAlerts, Me.miPlans, Me.miMedication, Me.miReactions, Me.miEducation, Me.miLetters, Me.miNoteTypes})
        Me.mnuClinical.Name = "mnuClinical"
        Me.mnuClinical.Text = "&Clinical"
        Me.miClinicalDecisions.Name = "miClinicalDecisions"
        Me.miClinicalDecisions.Text = "Clinical Decisions"
        Me.miPatientReminders.Name = "miPatientReminders"
        Me.miPatientReminders.Text = "Patient Reminders"
        Me.miAlerts.Name = "miAlerts"
        Me.miAlerts.Text = "Alerts"
        Me.miPlans.Name = "miPlans"
        Me.miPlans.Text = "Plans"
        Me.miMedication.Name = "miMedication"
        Me.miMedication.Text = "Medication"
        Me.miReactions.Name = "miReactions"
        Me.miReactions.Text = "Reactions"
        Me.miEducation.Name = "miEducation"
        Me.miEducation.Text = "Education"
        Me.miLetters.Name = "miLetters"
        Me.miLetters.Text = "Letters"
        Me.miNoteTypes.Name = "miNoteTypes"
        Me.miNoteTypes.Text = "Note Types"
        '
        'mnuNarratives
        '
        Me.mnuNarratives.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miIntroductionPhrases, Me.miEndingPhrases, Me.miPrognosisPhrases, Me.miCustomScreen})
        Me.mnuNarratives.Name = "mnuNarratives"
        Me.mnuNarratives.Text = "&Narratives"
        Me.miIntroductionPhrases.Name = "miIntroductionPhrases"
        Me.miIntroductionPhrases.Text = "Narrative Introduction Phrases"
        Me.miEndingPhrases.Name = "miEndingPhrases"
        Me.miEndingPhrases.Text = "Narrative Ending Phrases"
        Me.miPrognosisPhrases.Name = "miPrognosisPhrases"
        Me.miPrognosisPhrases.Text = "Narrative Prognosis Phrases"
        Me.miCustomScreen.Name = "miCustomScreen"
        Me.miCustomScreen.Text = "Custom Screen"
        '
        'mnuExam
        '
        Me.mnuExam.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDutiesUnderDuress, Me.miLossOfEnjoyment, Me.miFunctionalLevels, Me.miRolandMorris, Me.miExercises, Me.miSubluxationAreas, Me.miSubluxationListings, Me.miViewTests})
        Me.mnuExam.Name = "mnuExam"
        Me.mnuExam.Text = "&Examination"
        Me.miDutiesUnderDuress.Name = "miDutiesUnderDuress"
        Me.miDutiesUnderDuress.Text = "Duties Under Duress"
        Me.miLossOfEnjoyment.Name = "miLossOfEnjoyment"
        Me.miLossOfEnjoyment.Text = "Loss Of Enjoyment"
        Me.miFunctionalLevels.Name = "miFunctionalLevels"
        Me.miFunctionalLevels.Text = "Functional Levels"
        Me.miRolandMorris.Name = "miRolandMorris"
        Me.miRolandMorris.Text = "Roland Morris Edit"
        Me.miExercises.Name = "miExercises"
        Me.miExercises.Text = "Exercises"
        Me.miSubluxationAreas.Name = "miSubluxationAreas"
        Me.miSubluxationAreas.Text = "Subluxation Areas"
        Me.miSubluxationListings.Name = "miSubluxationListings"
        Me.miSubluxationListings.Text = "Subluxation Listings"
        Me.miViewTests.Name = "miViewTests"
        Me.miViewTests.Text = "View Tests"
        '
        'mnuImages
        '
        Me.mnuImages.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDisciplines, Me.miImageAreaOptionCopy})
        Me.mnuImages.Name = "mnuImages"
        Me.mnuImages.Text = "&Images"
        Me.miDisciplines.Name = "miDisciplines"
        Me.miDisciplines.Text = "Disciplines"
        Me.miImageAreaOptionCopy.Name = "miImageAreaOptionCopy"
        Me.miImageAreaOptionCopy.Text = "ImageAreaOptionCopy"
        '
        'mnuPractice
        '
        Me.mnuPractice.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMUSetup, Me.miPostSignature, Me.miWaitingRoom, Me.miExternalEntities, Me.miRooms, Me.miLanguages, Me.miLabelOptions})
        Me.mnuPractice.Name = "mnuPractice"
        Me.mnuPractice.Text = "&Practice"
        Me.miMUSetup.Name = "miMUSetup"
        Me.miMUSetup.Text = "Meaningful Use Setup"
        Me.miPostSignature.Name = "miPostSignature"
        Me.miPostSignature.Text = "Post Signature Settings"
        Me.miWaitingRoom.Name = "miWaitingRoom"
        Me.miWaitingRoom.Text = "Waiting Room Settings"
        Me.miExternalEntities.Name = "miExternalEntities"
        Me.miExternalEntities.Text = "External Entities"
        Me.miRooms.Name = "miRooms"
        Me.miRooms.Text = "Rooms"
        Me.miLanguages.Name = "miLanguages"
        Me.miLanguages.Text = "Languages"
        Me.miLabelOptions.Name = "miLabelOptions"
        Me.miLabelOptions.Text = "Label Options"
        '
        'mnuWindow
        '
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Text = "&Window"
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.msMain)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.msMain
        Me.Name = "MainWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administration"
        Me.msMain.ResumeLayout(False)
        Me.msMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
