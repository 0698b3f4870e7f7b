Imports System.Data.SqlClient
Imports melralin.solutions.globals.swglobals

' The main MDI window: its menu opens every top-level screen as an MDI child.
Public Class MainWindow

    ' Opens a screen the way the screens open theirs.
    Private Sub ShowScreen(ByVal frm As Form)
        ' Each child is centered before Show, the same order Plans and Reactions use for the
        ' editors they open.
        CenterMdiWindow(frm)
        frm.Show()
    End Sub

    ' The description of a language, passed to the screens that show it in their title.
    Private Function LanguageDescription(ByVal languageId As Integer) As String
        ' The query runs on gDBConnection1, which Program.Start opens before it builds this
        ' window, so it is already open when a menu item is clicked.
        Using cmd As New SqlCommand("select description from language where language_id = @language_id", gDBConnection1)
            cmd.Parameters.AddWithValue("@language_id", languageId)
            ' When no language row has the id, ExecuteScalar returns Nothing, and sNullToEmpty
            ' receives that as is.
            Return sNullToEmpty(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Every menu handler creates a new form instance, so clicking the same item twice opens two
    ''' separate copies of the screen.
    ''' </summary>
    Private Sub miClinicalDecisions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClinicalDecisions.Click
        ' ClinicalDecisions serves both this item and miPatientReminders. The two handlers differ
        ' only in the argument they pass: 1 here, 2 there.
        ShowScreen(New ClinicalDecisions(1))
    End Sub

    Private Sub miPatientReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPatientReminders.Click
        ShowScreen(New ClinicalDecisions(2))
    End Sub

    Private Sub miAlerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAlerts.Click
        ShowScreen(New Alerts)
    End Sub

    Private Sub miPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPlans.Click
        ShowScreen(New Plans)
    End Sub

    Private Sub miMedication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMedication.Click
        ShowScreen(New Medication)
    End Sub

    Private Sub miReactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miReactions.Click
        ShowScreen(New Reactions)
    End Sub

    Private Sub miEducation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEducation.Click
        ShowScreen(New Education)
    End Sub

    Private Sub miLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLetters.Click
        ShowScreen(New Letters)
    End Sub

    Private Sub miNoteTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNoteTypes.Click
        ShowScreen(New NoteType)
    End Sub

    Private Sub miIntroductionPhrases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miIntroductionPhrases.Click
        ShowScreen(New IntroductionPhrases)
    End Sub

    Private Sub miEndingPhrases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEndingPhrases.Click
        ShowScreen(New EndingPhrases)
    End Sub

    Private Sub miPrognosisPhrases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrognosisPhrases.Click
        ShowScreen(New PrognosisPhrases)
    End Sub

    Private Sub miCustomScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCustomScreen.Click
        ShowScreen(New CustomScreen)
    End Sub

    Private Sub miDutiesUnderDuress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDutiesUnderDuress.Click
        ' DuressLevels is shared the same way. This item passes 1 and miLossOfEnjoyment passes 2.
        ShowScreen(New DuressLevels(1))
    End Sub

    Private Sub miLossOfEnjoyment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLossOfEnjoyment.Click
        ShowScreen(New DuressLevels(2))
    End Sub

    Private Sub miFunctionalLevels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFunctionalLevels.Click
        ShowScreen(New FunctionalLevels)
    End Sub

    Private Sub miRolandMorris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRolandMorris.Click
        ' The language is fixed at id 1. Its description is read from the database at the moment
        ' of each click, so the editor always gets the current text, and an empty string if no
        ' such language exists.
        ShowScreen(New RolandMorrisEdit(1, LanguageDescription(1)))
    End Sub

    Private Sub miExercises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExercises.Click
        ShowScreen(New Exercises)
    End Sub

    Private Sub miSubluxationAreas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSubluxationAreas.Click
        ShowScreen(New SubluxationArea)
    End Sub

    Private Sub miSubluxationListings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSubluxationListings.Click
        ShowScreen(New SubluxationListing)
    End Sub

    Private Sub miViewTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miViewTests.Click
        ShowScreen(New ViewTests)
    End Sub

    Private Sub miDisciplines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDisciplines.Click
        ShowScreen(New ImageDiscipline)
    End Sub

    Private Sub miImageAreaOptionCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImageAreaOptionCopy.Click
        ShowScreen(New ImageAreaOptionCopy)
    End Sub

    Private Sub miMUSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMUSetup.Click
        ShowScreen(New MUSetup)
    End Sub

    Private Sub miPostSignature_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPostSignature.Click
        ShowScreen(New PatientSignatureSettings)
    End Sub

    Private Sub miWaitingRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWaitingRoom.Click
        ShowScreen(New WaitingRoomSettings)
    End Sub

    Private Sub miExternalEntities_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExternalEntities.Click
        ShowScreen(New Facilities)
    End Sub

    Private Sub miRooms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRooms.Click
        ' Rooms is the only screen here built with an argument of 0.
        ShowScreen(New Rooms(0))
    End Sub

    Private Sub miLanguages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLanguages.Click
        ShowScreen(New Languages)
    End Sub

    Private Sub miLabelOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miLabelOptions.Click
        ShowScreen(New LabelOptions)
    End Sub

End Class
