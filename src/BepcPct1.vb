''' <summary>
''' A timed quiz screen. On load, the Masquer overlays cover the form. Each Suivant click draws a
''' random index from 0 to 17, shows the question controls for that index, restarts the countdown
''' and shows Réponse. Réponse reveals the answer controls for the same index, which it reads from
''' the field i, and the timer lowers Chrono until it reaches zero. Réponse stays hidden until the
''' first Suivant click, so i is always a drawn index when answers are shown.
''' </summary>
Public Class BepcPct1
    ''' <summary>
    ''' Holds the index drawn by the latest Suivant click, from 0 to 17. BtnReponse_Click reads it
    ''' to pick the answer that matches the question on screen.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer

    ''' <summary>
    ''' Sets up the starting screen: the countdown label is visible, Réponse and the time-up label
    ''' are hidden, and all six overlays are shown.
    ''' </summary>
    Private Sub BepcPct1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = False
        TempsFini.Visible = False

        Masquer.Visible = True
        Masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Masquer4.Visible = True
        Masquer5.Visible = True

        ' Each BringToFront call puts that control on top of the z-order, so after this sequence
        ' Masquer5 is the topmost overlay.
        Masquer.BringToFront()
        Masquer1.BringToFront()
        Masquer2.BringToFront()
        Masquer3.BringToFront()
        Masquer4.BringToFront()
        Masquer5.BringToFront()

    End Sub

    ''' <summary>
    ''' Starts a new question: it lifts the first overlay, restarts the timer at 180 and reveals one
    ''' randomly chosen question.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        BtnSuivant.Text = "Suivant"
        ' Only Masquer is removed. Masquer1 to Masquer5 are raised again on every click so they
        ' sit above other controls before the chosen question is brought in front of them.
        Masquer.Visible = False
        Masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Masquer4.Visible = True
        Masquer5.Visible = True
        Masquer1.BringToFront()
        Masquer2.BringToFront()
        Masquer3.BringToFront()
        Masquer4.BringToFront()
        Masquer5.BringToFront()
        BtnReponse.Visible = True

        ' The timer starts before Chrono is reset, but both steps run in this handler on the UI
        ' thread. No tick can happen in between, so the countdown always begins from 180.
        Timer1.Start()

        Chrono.Text = "180"
        Chrono.Visible = True
        TempsFini.Visible = False
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        ' Seeds the generator from the system timer so runs do not repeat the same order of
        ' questions.
        Randomize()

        ' Rnd returns a value from 0 up to but not including 1. Multiplying by 18 and flooring
        ' gives 0 to 17. For example, Rnd = 0.99 gives 17.82, which floors to 17 and shows
        ' Question18.
        i = Int(18 * Rnd() + 0)

        ' Index n shows QuestionN+1. Indices 3, 4, 9, 11, 12, 14, 15 and 16 also show a second
        ' part with the A suffix. Each control shown is raised so it lands above the overlays and
        ' any earlier question.
        If i = 0 Then
            Question1.Visible = True
            Question1.BringToFront()
        End If

        If i = 1 Then
            Question2.Visible = True
            Question2.BringToFront()
        End If

        If i = 2 Then
            Question3.Visible = True
            Question3.BringToFront()
        End If

        If i = 3 Then
            Question4.Visible = True
            Question4.BringToFront()
            Question4A.Visible = True
            Question4A.BringToFront()
        End If

        If i = 4 Then
            Question5.Visible = True
            Question5.BringToFront()
            Question5A.Visible = True
            Question5A.BringToFront()
        End If

        If i = 5 Then
            Question6.Visible = True
            Question6.BringToFront()
        End If

        If i = 6 Then
            Question7.Visible = True
            Question7.BringToFront()
        End If

        If i = 7 Then
            Question8.Visible = True
            Question8.BringToFront()
        End If

        If i = 8 Then
            Question9.Visible = True
            Question9.BringToFront()
        End If

        If i = 9 Then
            Question10.Visible = True
            Question10.BringToFront()
            Question10A.Visible = True
            Question10A.BringToFront()
        End If

        If i = 10 Then
            Question11.Visible = True
            Question11.BringToFront()
        End If

        If i = 11 Then
            Question12.Visible = True
            Question12.BringToFront()
            Question12A.Visible = True
            Question12A.BringToFront()
        End If

        If i = 12 Then
            Question13.Visible = True
            Question13.BringToFront()
            Question13A.Visible = True
            Question13A.BringToFront()
        End If

        If i = 13 Then
            Question14.Visible = True
            Question14.BringToFront()
        End If

        If i = 14 Then
            Question15.Visible = True
            Question15.BringToFront()
            Question15A.Visible = True
            Question15A.BringToFront()
        End If

        If i = 15 Then
            Question16.Visible = True
            Question16.BringToFront()
            Question16A.Visible = True
            Question16A.BringToFront()
        End If

        If i = 16 Then
            Question17.Visible = True
            Question17.BringToFront()
            Question17A.Visible = True
            Question17A.BringToFront()
        End If

        If i = 17 Then
            Question18.Visible = True
            Question18.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Reveals the answer for the current question without changing the timer or the drawn index.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Only Masquer4 is removed here, and the other overlays keep their state.
        Masquer4.Visible = False

        ' Uses the same index as the question, so index n shows ReponseN+1. Some answers also have
        ' A or B parts, such as index 0, 4 and 16, which show three controls each.
        If i = 0 Then
            Reponse1.Visible = True
            Reponse1.BringToFront()
            Reponse1A.Visible = True
            Reponse1A.BringToFront()
            Reponse1B.Visible = True
            Reponse1B.BringToFront()
        End If

        If i = 1 Then
            Reponse2.Visible = True
            Reponse2.BringToFront()
        End If

        If i = 2 Then
            Reponse3.Visible = True
            Reponse3A.Visible = True
            Reponse3.BringToFront()
            Reponse3A.BringToFront()
        End If

        If i = 3 Then
            Reponse4.Visible = True
            Reponse4A.Visible = True
            Reponse4.BringToFront()
            Reponse4A.BringToFront()
        End If

        If i = 4 Then
            Reponse5.Visible = True
            Reponse5A.Visible = True
            Reponse5B.Visible = True
            Reponse5.BringToFront()
            Reponse5A.BringToFront()
            Reponse5B.BringToFront()
        End If

        If i = 5 Then
            Reponse6.Visible = True
            Reponse6.BringToFront()
        End If

        If i = 6 Then
            Reponse7.Visible = True
            Reponse7A.Visible = True
            Reponse7.BringToFront()
            Reponse7A.BringToFront()
        End If

        If i = 7 Then
            Reponse8.Visible = True
            Reponse8.BringToFront()
        End If

        If i = 8 Then
            Reponse9.Visible = True
            Reponse9.BringToFront()
        End If

        If i = 9 Then
            Reponse10.Visible = True
            Reponse10.BringToFront()
        End If

        If i = 10 Then
            Reponse11.Visible = True
            Reponse11A.Visible = True
            Reponse11.BringToFront()
            Reponse11A.BringToFront()
        End If

        If i = 11 Then
            Reponse12.Visible = True
            Reponse12.BringToFront()
        End If

        If i = 12 Then
            Reponse13.Visible = True
            Reponse13A.Visible = True
            Reponse13.BringToFront()
            Reponse13A.BringToFront()
        End If

        If i = 13 Then
            Reponse14.Visible = True
            Reponse14.BringToFront()
        End If

        If i = 14 Then
            Reponse15.Visible = True
            Reponse15A.Visible = True
            Reponse15.BringToFront()
            Reponse15A.BringToFront()
        End If

        If i = 15 Then
            Reponse16.Visible = True
            Reponse16.BringToFront()
            Reponse16A.Visible = True
            Reponse16A.BringToFront()
        End If

        If i = 16 Then
            Reponse17.Visible = True
            Reponse17.BringToFront()
            Reponse17A.Visible = True
            Reponse17A.BringToFront()
            Reponse17B.Visible = True
            Reponse17B.BringToFront()
        End If

        If i = 17 Then
            Reponse18.Visible = True
            Reponse18.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Counts down one unit per tick; the tick interval is set on the timer itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Works on the label text through Visual Basic's implicit string-to-number conversion. For
        ' example, "180" becomes 180, the subtraction gives 179, and the result is stored back as
        ' text.
        Chrono.Text -= 1
        ' The text is converted to a number again for this comparison. Stopping at zero keeps the
        ' label from going negative until the next Suivant click resets it to 180.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
        End If

    End Sub

End Class
