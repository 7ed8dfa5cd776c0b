''' <summary>
''' Runs an animal-naming quiz on a form in two modes picked from the ChoixAnimaux list: index 1
''' shows a picture with three radio choices P1–P3, and index 2 asks the player to type the name
''' into Reponse. Picking a mode or pressing BtnOperation draws a random question, shows its image
''' and stores the answer key in two hidden labels, Tampon1Solution and Tampon2Solution. BtnReponse
''' grades against those labels, overwrites both with "ok" on success, then stops Timer1 and shows
''' the found or missed result. Timer1 counts Chrono down from 180, and once Chrono reads 0
''' BtnReponse no longer grades. The two labels and the Chrono text are the only state the handlers
''' share, so a question must be drawn before grading means anything.
''' </summary>
Public Class PFAnimaux

    ''' <summary>
    ''' Puts the form into its idle state: result, question and answer widgets are hidden, the
    ''' masquer cover is shown, and the radio choices are cleared and enabled, so nothing can be
    ''' graded until a mode is chosen.
    ''' </summary>
    Private Sub PFAnimaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Tampon1Solution.Visible = False
        Tampon2Solution.Visible = False
        Enonce.Visible = False
        masquer.Visible = True
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        P1.Checked = False
        P2.Checked = False
        P3.Checked = False
        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        Reponse.Visible = False
        ReponseOk.Visible = False
        TaReponse.Visible = False
        MaReponse.Visible = False
        Reponse.Enabled = True
        Choix.Visible = False
        Tampon1Solution.Text = ""
        Tampon2Solution.Text = ""
        Reponse.Text = ""

        ' The order of these three items fixes the SelectedIndex values the other handlers test: 0
        ' is the placeholder prompt, 1 the multiple-choice quiz and 2 the typed-name quiz.
        Dim TexteChoix As String = "Choix"
        Dim LfrAnimaux As String = "Les amimaux"
        Dim EcrireAnimaux As String = "Ecrire le nom des animaux"

        ChoixAnimaux.Items.AddRange(New String() {TexteChoix, LfrAnimaux, EcrireAnimaux})

        ' Selecting the placeholder raises SelectedIndexChanged, but index 0 matches neither
        ' branch there, so the form stays idle until the player picks a mode.
        ChoixAnimaux.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Starts a new question whenever the mode changes, with the same steps as BtnOperation_Click;
    ''' going back to the placeholder matches no branch, so the current question and timer are left
    ''' as they were.
    ''' </summary>
    Private Sub ChoixAnimaux_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixAnimaux.SelectedIndexChanged

        ' X is still 0 while the arrays are filled, so each X + n below is just index n; X only
        ' becomes the random pick afterwards.
        Dim X As Integer
        'Les animaux---------------------------------------------------------------------------------------
        If ChoixAnimaux.SelectedIndex = 1 Then
            ' Reponses(100) has 101 slots; indices 0 to 99 get "1" to "100" and index 100 stays
            ' Nothing. Only the first three are ever read, because X is drawn from 0 to 2 below.
            Dim Reponses(100) As String

            Reponses(X + 0) = "1"
            Reponses(X + 1) = "2"
            Reponses(X + 2) = "3"
            Reponses(X + 3) = "4"
            Reponses(X + 4) = "5"
            Reponses(X + 5) = "6"
            Reponses(X + 6) = "7"
            Reponses(X + 7) = "8"
            Reponses(X + 8) = "9"
            Reponses(X + 9) = "10"
            Reponses(X + 10) = "11"
            Reponses(X + 11) = "12"
            Reponses(X + 12) = "13"
            Reponses(X + 13) = "14"
            Reponses(X + 14) = "15"
            Reponses(X + 15) = "16"
            Reponses(X + 16) = "17"
            Reponses(X + 17) = "18"
            Reponses(X + 18) = "19"
            Reponses(X + 19) = "20"
            Reponses(X + 20) = "21"
            Reponses(X + 21) = "22"
            Reponses(X + 22) = "23"
            Reponses(X + 23) = "24"
            Reponses(X + 24) = "25"
            Reponses(X + 25) = "26"
            Reponses(X + 26) = "27"
            Reponses(X + 27) = "28"
            Reponses(X + 28) = "29"
            Reponses(X + 29) = "30"
            Reponses(X + 30) = "31"
            Reponses(X + 31) = "32"
            Reponses(X + 32) = "33"
            Reponses(X + 33) = "34"
            Reponses(X + 34) = "35"
            Reponses(X + 35) = "36"
            Reponses(X + 36) = "37"
            Reponses(X + 37) = "38"
            Reponses(X + 38) = "39"
            Reponses(X + 39) = "40"
            Reponses(X + 40) = "41"
            Reponses(X + 41) = "42"
            Reponses(X + 42) = "43"
            Reponses(X + 43) = "44"
            Reponses(X + 44) = "45"
            Reponses(X + 45) = "46"
            Reponses(X + 46) = "47"
            Reponses(X + 47) = "48"
            Reponses(X + 48) = "49"
            Reponses(X + 49) = "50"
            Reponses(X + 50) = "51"
            Reponses(X + 51) = "52"
            Reponses(X + 52) = "53"
            Reponses(X + 53) = "54"
            Reponses(X + 54) = "55"
            Reponses(X + 55) = "56"
            Reponses(X + 56) = "57"
            Reponses(X + 57) = "58"
            Reponses(X + 58) = "59"
            Reponses(X + 59) = "60"
            Reponses(X + 60) = "61"
            Reponses(X + 61) = "62"
            Reponses(X + 62) = "63"
            Reponses(X + 63) = "64"
            Reponses(X + 64) = "65"
            Reponses(X + 65) = "66"
            Reponses(X + 66) = "67"
            Reponses(X + 67) = "68"
            Reponses(X + 68) = "69"
            Reponses(X + 69) = "70"
            Reponses(X + 70) = "71"
            Reponses(X + 71) = "72"
            Reponses(X + 72) = "73"
            Reponses(X + 73) = "74"
            Reponses(X + 74) = "75"
            Reponses(X + 75) = "76"
            Reponses(X + 76) = "77"
            Reponses(X + 77) = "78"
            Reponses(X + 78) = "79"
            Reponses(X + 79) = "80"
            Reponses(X + 80) = "81"
            Reponses(X + 81) = "82"
            Reponses(X + 82) = "83"
            Reponses(X + 83) = "84"
            Reponses(X + 84) = "85"
            Reponses(X + 85) = "86"
            Reponses(X + 86) = "87"
            Reponses(X + 87) = "88"
            Reponses(X + 88) = "89"
            Reponses(X + 89) = "90"
            Reponses(X + 90) = "91"
            Reponses(X + 91) = "92"
            Reponses(X + 92) = "93"
            Reponses(X + 93) = "94"
            Reponses(X + 94) = "95"
            Reponses(X + 95) = "96"
            Reponses(X + 96) = "97"
            Reponses(X + 97) = "98"
            Reponses(X + 98) = "99"
            Reponses(X + 99) = "100"

            Randomize()
            ' Rnd returns a value in [0, 1), so 3 * Rnd lies in [0, 3) and Int truncates it to 0,
            ' 1 or 2; for example Rnd = 0.7 gives 2.1, so X = 2 and the question is "3". Randomize
            ' reseeds from the system timer so each run draws a different sequence.
            X = Int((3 * Rnd() + 0))

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            ' The timer is started before Chrono is reset, but Tick is raised on the form's thread
            ' and cannot run until this handler returns, so the countdown starts from 180.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Reponse.Visible = False
            ReponseOk.Visible = False
            TaReponse.Visible = False
            MaReponse.Visible = False
            Choix.Visible = True

            Enonce.Text = "Quel est le nom de cet animal"
            ' In this mode Tampon1Solution holds the question number, not a name; grading only
            ' checks whether it has been changed to "ok", so its value matters only in being
            ' different from "ok".
            Tampon1Solution.Text = Reponses(X)
            ' Question numbers and images pair up as 1 with Image1, 2 with Image2 and 3 with
            ' Image3; BtnReponse_Click expects P2 for question 1, P1 for 2 and P2 for 3, so any
            ' change to these captions must be matched there.
            If Reponses(X) = "1" Then
                Image1.Visible = True
                ' Images from earlier questions are not hidden here, so BringToFront is what puts
                ' the current picture above them.
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "La canne"
            ElseIf Reponses(X) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "Le canard"
            ElseIf Reponses(X) = "3" Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Les canetons"
                P2.Text = "Les poussins"
                P3.Text = "Les moineaux"
            End If

        End If
        '-------------------------------------------------------------------------------------------------------------------

        'EcrireAnimaux----------------------------------------------------------------------------------------
        If ChoixAnimaux.SelectedIndex = 2 Then
            ' Each array has three slots, 0 to 2; only 0 and 1 are filled, matching the two values
            ' X can take below.
            Dim Reponses(2), Solution(2) As String

            Reponses(X + 0) = "1"
            Reponses(X + 1) = "2"
            Solution(X + 0) = "le coq"
            Solution(X + 1) = "la poule"

            Randomize()
            ' 2 * Rnd lies in [0, 2), so X is 0 or 1, selecting question "1" with expected text
            ' "le coq" or question "2" with expected text "la poule".
            X = Int((2 * Rnd() + 0))

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Visible = True
            ReponseOk.Visible = True
            TaReponse.Visible = True
            MaReponse.Visible = True
            Reponse.Enabled = True
            Choix.Visible = False
            Reponse.Text = ""

            Enonce.Text = "Quel est le nom de cet animal : en minuscule"
            ' Here Tampon1Solution holds the exact text the player must type; BtnReponse_Click
            ' compares it with Reponse.Text and later shows it in ReponseOk.
            Tampon1Solution.Text = Solution(X)
            If Reponses(X) = "1" Then
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
            ElseIf Reponses(X) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
            End If
        End If
        '------------------------------------------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Grades the current answer using the hidden labels written when the question was drawn; in
    ''' both modes a correct answer turns both labels into "ok", and that shared marker decides
    ''' which result block runs.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' After time-up the typed mode still shows the right name, but the time-up result stays.
        If Chrono.Text = "0" Then
            ' ReponseOk gets the expected name here because a correct answer stops the timer
            ' before Chrono can reach 0, so at time-up Tampon1Solution has never been overwritten
            ' with "ok".
            If ChoixAnimaux.SelectedIndex = 2 Then ReponseOk.Text = Tampon1Solution.Text
            Exit Sub
        End If
        'Les animaux----------------------------------------------------------------------------------------
        If ChoixAnimaux.SelectedIndex = 1 Then
            ' Correct choices per question: "1" needs P2, "2" needs P1, "3" needs P2. And
            ' evaluates both sides without short-circuiting, which is harmless here since both are
            ' plain property reads.
            If Tampon2Solution.Text = "1" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"

                Dim Son As System.Media.SoundPlayer

                ' SoundPlayer.Play loads the wave file from this fixed path and plays it on
                ' another thread, so the result below is shown without waiting for the sound to
                ' finish.
                Son = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coq.wav")
                Son.Play()
            ElseIf Tampon2Solution.Text = "2" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"

                Dim Son As System.Media.SoundPlayer
                Son = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\poule.wav")
                Son.Play()
            ElseIf Tampon2Solution.Text = "3" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Both labels are always written together, so after a correct choice both read "ok";
            ' clicking again matches none of the branches above and simply reruns this block with
            ' the same result.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                masquer.Visible = False
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True

            End If

            ' With no correct choice, including when no radio button is checked, neither label was
            ' touched and neither reads "ok", so exactly one of the two result blocks runs.
            ' Disabling P1–P3 keeps the choice fixed, so a second click shows the same miss.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

            End If
        End If
        '-------------------------------------------------------------------------------------------------------------------

        'EcrireAnimaux------------------------------------------------------------------------------------------------------------------------
        If ChoixAnimaux.SelectedIndex = 2 Then
            ' The typed text must equal the expected name exactly; under VB's default binary
            ' comparison, "Le coq" or "le coq " with a trailing space counts as wrong. Both
            ' branches do the same thing; after a success Tampon2Solution reads "ok", so neither
            ' matches again.
            If Tampon2Solution.Text = "1" And Tampon1Solution.Text = Reponse.Text Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            ElseIf Tampon2Solution.Text = "2" And Tampon1Solution.Text = Reponse.Text Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = False
                Reponse.Enabled = False
                ' Tampon1Solution was just overwritten, so on success ReponseOk shows "ok" rather
                ' than the animal name.
                ReponseOk.Text = Tampon1Solution.Text

            End If

            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Reponse.Enabled = False
                Choix.Visible = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' On a miss Tampon1Solution still holds the expected name, e.g. "la poule", so
                ' ReponseOk reveals the right answer.
                ReponseOk.Text = Tampon1Solution.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a fresh question in the current mode with the same steps as the mode-change handler;
    ''' with the placeholder selected it does nothing. Overwriting Tampon1Solution and
    ''' Tampon2Solution re-arms grading after an "ok", and earlier images stay underneath the new
    ''' one.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim X As Integer
        'Les animaux---------------------------------------------------------------------------------------
        If ChoixAnimaux.SelectedIndex = 1 Then
            Dim Reponses(100) As String

            Reponses(X + 0) = "1"
            Reponses(X + 1) = "2"
            Reponses(X + 2) = "3"
            Reponses(X + 3) = "4"
            Reponses(X + 4) = "5"
            Reponses(X + 5) = "6"
            Reponses(X + 6) = "7"
            Reponses(X + 7) = "8"
            Reponses(X + 8) = "9"
            Reponses(X + 9) = "10"
            Reponses(X + 10) = "11"
            Reponses(X + 11) = "12"
            Reponses(X + 12) = "13"
            Reponses(X + 13) = "14"
            Reponses(X + 14) = "15"
            Reponses(X + 15) = "16"
            Reponses(X + 16) = "17"
            Reponses(X + 17) = "18"
            Reponses(X + 18) = "19"
            Reponses(X + 19) = "20"
            Reponses(X + 20) = "21"
            Reponses(X + 21) = "22"
            Reponses(X + 22) = "23"
            Reponses(X + 23) = "24"
            Reponses(X + 24) = "25"
            Reponses(X + 25) = "26"
            Reponses(X + 26) = "27"
            Reponses(X + 27) = "28"
            Reponses(X + 28) = "29"
            Reponses(X + 29) = "30"
            Reponses(X + 30) = "31"
            Reponses(X + 31) = "32"
            Reponses(X + 32) = "33"
            Reponses(X + 33) = "34"
            Reponses(X + 34) = "35"
            Reponses(X + 35) = "36"
            Reponses(X + 36) = "37"
            Reponses(X + 37) = "38"
            Reponses(X + 38) = "39"
            Reponses(X + 39) = "40"
            Reponses(X + 40) = "41"
            Reponses(X + 41) = "42"
            Reponses(X + 42) = "43"
            Reponses(X + 43) = "44"
            Reponses(X + 44) = "45"
            Reponses(X + 45) = "46"
            Reponses(X + 46) = "47"
            Reponses(X + 47) = "48"
            Reponses(X + 48) = "49"
            Reponses(X + 49) = "50"
            Reponses(X + 50) = "51"
            Reponses(X + 51) = "52"
            Reponses(X + 52) = "53"
            Reponses(X + 53) = "54"
            Reponses(X + 54) = "55"
            Reponses(X + 55) = "56"
            Reponses(X + 56) = "57"
            Reponses(X + 57) = "58"
            Reponses(X + 58) = "59"
            Reponses(X + 59) = "60"
            Reponses(X + 60) = "61"
            Reponses(X + 61) = "62"
            Reponses(X + 62) = "63"
            Reponses(X + 63) = "64"
            Reponses(X + 64) = "65"
            Reponses(X + 65) = "66"
            Reponses(X + 66) = "67"
            Reponses(X + 67) = "68"
            Reponses(X + 68) = "69"
            Reponses(X + 69) = "70"
            Reponses(X + 70) = "71"
            Reponses(X + 71) = "72"
            Reponses(X + 72) = "73"
            Reponses(X + 73) = "74"
            Reponses(X + 74) = "75"
            Reponses(X + 75) = "76"
            Reponses(X + 76) = "77"
            Reponses(X + 77) = "78"
            Reponses(X + 78) = "79"
            Reponses(X + 79) = "80"
            Reponses(X + 80) = "81"
            Reponses(X + 81) = "82"
            Reponses(X + 82) = "83"
            Reponses(X + 83) = "84"
            Reponses(X + 84) = "85"
            Reponses(X + 85) = "86"
            Reponses(X + 86) = "87"
            Reponses(X + 87) = "88"
            Reponses(X + 88) = "89"
            Reponses(X + 89) = "90"
            Reponses(X + 90) = "91"
            Reponses(X + 91) = "92"
            Reponses(X + 92) = "93"
            Reponses(X + 93) = "94"
            Reponses(X + 94) = "95"
            Reponses(X + 95) = "96"
            Reponses(X + 96) = "97"
            Reponses(X + 97) = "98"
            Reponses(X + 98) = "99"
            Reponses(X + 99) = "100"

            Randomize()
            ' Same draw as in the mode-change handler: X is 0, 1 or 2 and picks question "1", "2"
            ' or "3".
            X = Int((3 * Rnd() + 0))

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Reponse.Visible = False
            ReponseOk.Visible = False
            TaReponse.Visible = False
            MaReponse.Visible = False
            Choix.Visible = True

            Enonce.Text = "Quel est le nom de cet animal"
            Tampon1Solution.Text = Reponses(X)
            If Reponses(X) = "1" Then
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "La canne"
            ElseIf Reponses(X) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "Le canard"
            ElseIf Reponses(X) = "3" Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Les canetons"
                P2.Text = "Les poussins"
                P3.Text = "Les moineaux"
            End If
        End If
        '-------------------------------------------------------------------------------------------------------------------

        'EcrireAnimaux----------------------------------------------------------------------------------------
        If ChoixAnimaux.SelectedIndex = 2 Then
            ' As in the mode-change handler, slots 0 and 1 are filled while X is still 0, and X
            ' then picks one of them.
            Dim Reponses(2), Solution(2), Enoncer(2) As String

            Reponses(X + 0) = "1"
            Reponses(X + 1) = "2"
            Solution(X + 0) = "le coq"
            Solution(X + 1) = "la poule"
            Enoncer(X + 0) = "1"
            Enoncer(X + 1) = "2"

            Randomize()
            X = Int((2 * Rnd() + 0))

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            TaReponse.Visible = True
            MaReponse.Visible = True
            Reponse.Enabled = True
            Reponse.Visible = True
            ReponseOk.Visible = True
            Choix.Visible = False
            ' Clearing Reponse keeps the previous typed answer from being graded against the new
            ' question.
            Reponse.Text = ""

            Enonce.Text = "Quel est le nom de cet animal : en minuscule"

            Tampon1Solution.Text = Solution(X)
            If Reponses(X) = "1" Then
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
            ElseIf Reponses(X) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
            End If
        End If
        '------------------------------------------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Counts Chrono down by one on each tick and ends the round when it reaches zero; a correct or
    ''' wrong answer stops the timer first and freezes the count.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so this relies on implicit conversion: "180" becomes 180, minus 1
        ' gives 179, and it is written back as "179". Non-numeric text here would raise an
        ' InvalidCastException.
        Chrono.Text -= 1
        ' The text is compared as a number; at zero it reads "0", which is the exact string
        ' BtnReponse_Click checks before refusing to grade.
        If Chrono.Text = 0 Then
            ' Time-up shows ImageRater and TempsFini but leaves the choices enabled; grading is
            ' blocked instead by the Chrono check in BtnReponse_Click.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub
End Class
