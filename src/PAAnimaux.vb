''' <summary>
''' Runs a timed animal-naming quiz on one form, in either a three-option picking mode or a
''' typed-name mode chosen from ChoixAnimaux. Picking a mode in the list, or pressing BtnOperation,
''' draws a random round: it shows one of Image1 to Image3, starts Timer1 with Chrono at 180, and
''' stores the round's answer key in the hidden text boxes Tampon1Solution and Tampon2Solution.
''' BtnReponse_Click reads those boxes to grade the checked option or the typed text. On a correct
''' answer it overwrites both with "ok", so the boxes also hold the round's result. Timer1_Tick
''' counts Chrono down one per tick and, at zero, ends the round as a loss, after which
''' BtnReponse_Click no longer grades.
''' </summary>
Public Class PAAnimaux
    ''' <summary>
    ''' Puts the form in its idle state: result and typed-answer controls hidden, masquer shown,
    ''' options unchecked and enabled, answer keys cleared. Setting SelectedIndex to 0 raises
    ''' ChoixAnimaux_SelectedIndexChanged, but index 0 is the "Choix" placeholder, which that
    ''' handler ignores, so no round starts and Timer1 stays off until a mode is picked.
    ''' </summary>
    Private Sub PAAnimaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Dim premierchoix As String = "Choix"
        Dim deuxiemechoix As String = "Les amimaux"
        Dim troisiemechoix As String = "Ecrire le nom des animaux"
        ' The item order fixes the indexes that every handler tests: 1 is the option-picking mode
        ' and 2 the typed-name mode.
        ChoixAnimaux.Items.AddRange(New String() {premierchoix, deuxiemechoix, troisiemechoix})
        ChoixAnimaux.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Starts a fresh round as soon as a mode is chosen, with the same set-up as
    ''' BtnOperation_Click, so a change to how a round is set up has to be made in both handlers.
    ''' </summary>
    Private Sub ChoixAnimaux_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixAnimaux.SelectedIndexChanged
        If ChoixAnimaux.SelectedIndex = 1 Then 'Choix-Nom-Animaux–Niveau1-Facile
            ' SolutionNom has 101 slots, filled "1" to "100" for indexes 0 to 99 with slot 100
            ' left empty, but only the first three are ever read because choix below never exceeds
            ' 2.
            Dim SolutionNom(100) As String
            Dim choix As Integer
            SolutionNom(0) = "1"
            SolutionNom(1) = "2"
            SolutionNom(2) = "3"
            SolutionNom(3) = "4"
            SolutionNom(4) = "5"
            SolutionNom(5) = "6"
            SolutionNom(6) = "7"
            SolutionNom(7) = "8"
            SolutionNom(8) = "9"
            SolutionNom(9) = "10"
            SolutionNom(10) = "11"
            SolutionNom(11) = "12"
            SolutionNom(12) = "13"
            SolutionNom(13) = "14"
            SolutionNom(14) = "15"
            SolutionNom(15) = "16"
            SolutionNom(16) = "17"
            SolutionNom(17) = "18"
            SolutionNom(18) = "19"
            SolutionNom(19) = "20"
            SolutionNom(20) = "21"
            SolutionNom(21) = "22"
            SolutionNom(22) = "23"
            SolutionNom(23) = "24"
            SolutionNom(24) = "25"
            SolutionNom(25) = "26"
            SolutionNom(26) = "27"
            SolutionNom(27) = "28"
            SolutionNom(28) = "29"
            SolutionNom(29) = "30"
            SolutionNom(30) = "31"
            SolutionNom(31) = "32"
            SolutionNom(32) = "33"
            SolutionNom(33) = "34"
            SolutionNom(34) = "35"
            SolutionNom(35) = "36"
            SolutionNom(36) = "37"
            SolutionNom(37) = "38"
            SolutionNom(38) = "39"
            SolutionNom(39) = "40"
            SolutionNom(40) = "41"
            SolutionNom(41) = "42"
            SolutionNom(42) = "43"
            SolutionNom(43) = "44"
            SolutionNom(44) = "45"
            SolutionNom(45) = "46"
            SolutionNom(46) = "47"
            SolutionNom(47) = "48"
            SolutionNom(48) = "49"
            SolutionNom(49) = "50"
            SolutionNom(50) = "51"
            SolutionNom(51) = "52"
            SolutionNom(52) = "53"
            SolutionNom(53) = "54"
            SolutionNom(54) = "55"
            SolutionNom(55) = "56"
            SolutionNom(56) = "57"
            SolutionNom(57) = "58"
            SolutionNom(58) = "59"
            SolutionNom(59) = "60"
            SolutionNom(60) = "61"
            SolutionNom(61) = "62"
            SolutionNom(62) = "63"
            SolutionNom(63) = "64"
            SolutionNom(64) = "65"
            SolutionNom(65) = "66"
            SolutionNom(66) = "67"
            SolutionNom(67) = "68"
            SolutionNom(68) = "69"
            SolutionNom(69) = "70"
            SolutionNom(70) = "71"
            SolutionNom(71) = "72"
            SolutionNom(72) = "73"
            SolutionNom(73) = "74"
            SolutionNom(74) = "75"
            SolutionNom(75) = "76"
            SolutionNom(76) = "77"
            SolutionNom(77) = "78"
            SolutionNom(78) = "79"
            SolutionNom(79) = "80"
            SolutionNom(80) = "81"
            SolutionNom(81) = "82"
            SolutionNom(82) = "83"
            SolutionNom(83) = "84"
            SolutionNom(84) = "85"
            SolutionNom(85) = "86"
            SolutionNom(86) = "87"
            SolutionNom(87) = "88"
            SolutionNom(88) = "89"
            SolutionNom(89) = "90"
            SolutionNom(90) = "91"
            SolutionNom(91) = "92"
            SolutionNom(92) = "93"
            SolutionNom(93) = "94"
            SolutionNom(94) = "95"
            SolutionNom(95) = "96"
            SolutionNom(96) = "97"
            SolutionNom(97) = "98"
            SolutionNom(98) = "99"
            SolutionNom(99) = "100"
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so 3 * Rnd lies in [0, 3) and
            ' Int truncates it to 0, 1 or 2; for example Rnd = 0.72 gives 2.16, choix 2 and
            ' SolutionNom(2) = "3", which selects Image3. Randomize above reseeds from the system
            ' timer so rounds differ between runs.
            choix = Int(3 * Rnd() + 0)
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            ' Timer1_Tick subtracts one from Chrono per tick, so the round lasts 180 ticks unless
            ' a graded answer stops the timer first.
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
            Me.Choix.Visible = True
            Enonce.Text = "Quel est le nom de cet animal"
            ' In this mode both answer keys end up holding the same image number; BtnReponse_Click
            ' grades from Tampon2Solution and uses Tampon1Solution only to record the win.
            Tampon1Solution.Text = SolutionNom(choix)
            If SolutionNom(choix) = "1" Then
                Image1.Visible = True
                ' Nothing in this class hides Image1, Image2 or Image3 again, so BringToFront is
                ' what puts the drawn picture above any picture shown in an earlier round.
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
                ' The correct option for each image is fixed in BtnReponse_Click, not here: P2 for
                ' image 1, P1 for image 2 and P2 for image 3, so relabelling the options means
                ' changing that check too.
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "La canne"
            ElseIf SolutionNom(choix) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "Le canard"
            ElseIf SolutionNom(choix) = "3" Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Les canetons"
                P2.Text = "Les poussins"
                P3.Text = "Les moineaux"
            End If

        End If
        ' Typed-name mode: Tampon1Solution gets the expected lowercase name and Tampon2Solution
        ' the image number, unlike the picking mode where both hold the number. masquer is not
        ' touched here, so it keeps whatever visibility it had.
        If ChoixAnimaux.SelectedIndex = 2 Then 'Ecrire-Nom-Animaux–Niveau1-Facile
            Dim SolutionNom(2), Solution(2) As String
            Dim choix As Integer
            SolutionNom(0) = "1"
            SolutionNom(1) = "2"
            Solution(0) = "le coq"
            Solution(1) = "la poule"
            Randomize()
            ' choix is 0 or 1 by the same truncation as above, e.g. Rnd = 0.4 gives 0.8, choix 0,
            ' the name "le coq" and Image1; the third slot of each array is never read.
            choix = Int(2 * Rnd() + 0)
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
            Reponse.Visible = True ' reponse taper au clavier
            ReponseOk.Visible = True
            TaReponse.Visible = True
            MaReponse.Visible = True
            Reponse.Enabled = True
            Me.Choix.Visible = False ' selection multiple
            Reponse.Text = ""
            Enonce.Text = "Quel est le nom de cet animal : en minuscule"
            ' This name is the exact text the typed answer must equal in BtnReponse_Click, so
            ' editing Solution changes what the player has to type.
            Tampon1Solution.Text = Solution(choix)
            If SolutionNom(choix) = "1" Then
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
            ElseIf SolutionNom(choix) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Grades the current round by comparing the player's choice with the hidden answer keys. A
    ''' correct answer replaces both keys with "ok", and the result branches below test those keys,
    ''' so exactly one of the win or loss branches runs on a graded click. Clicking again after a
    ''' win finds the keys still "ok" and repeats the win display; after a loss the inputs are
    ''' disabled and unchanged, so the same loss is shown again.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' After time-up the typed mode still shows the right name, but the time-up result stays.
        If Chrono.Text = "0" Then
            If ChoixAnimaux.SelectedIndex = 2 Then ReponseOk.Text = Tampon1Solution.Text
            Exit Sub
        End If
        If ChoixAnimaux.SelectedIndex = 1 Then 'Choix-Nom-Animaux–Niveau1-Facile
            ' A match needs the shown image's key plus the one right option checked: image 1 needs
            ' P2, image 2 needs P1 and image 3 needs P2. With no option checked, or the wrong one,
            ' nothing matches and the keys keep their numbers, which sends the click to the loss
            ' branch.
            If Tampon2Solution.Text = "1" And P2.Checked Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
                Dim SoundCoq As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coq.wav")
                ' SoundPlayer.Play plays the file asynchronously, so the win display below appears
                ' without waiting for the sound; image 3 plays no sound.
                SoundCoq.Play()
            ElseIf Tampon2Solution.Text = "2" And P1.Checked Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
                Dim SoundPoule As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\poule.wav")
                SoundPoule.Play()
            ElseIf Tampon2Solution.Text = "3" And P2.Checked Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' The keys become "ok" only through a match above, and always both together, so this
            ' test means the answer was right.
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
            ' Loss: the keys still hold the round's numbers, so the options are locked and the
            ' loss images shown until BtnOperation starts a new round.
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
        If ChoixAnimaux.SelectedIndex = 2 Then 'Ecrire-Nom-Animaux–Niveau1-Facile
            ' Reponse.Text must equal the stored name character for character, so "la poule " with
            ' a trailing space fails. Both branches do the same thing; testing Tampon2Solution for
            ' "1" or "2" only requires that a typed round is loaded and not yet won.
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
                ' After a win Tampon1Solution already holds "ok", so ReponseOk shows "ok" rather
                ' than the animal's name.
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
                ' After a loss Tampon1Solution still holds the expected name, so ReponseOk shows
                ' it; e.g. typing "le coq" for Image2 fails and displays "la poule".
                ReponseOk.Text = Tampon1Solution.Text
            End If

        End If
    End Sub

    ''' <summary>
    ''' Starts a new round in the selected mode with the same set-up as
    ''' ChoixAnimaux_SelectedIndexChanged, redrawing the image and keys and resetting the countdown
    ''' to 180 even if the previous round was still running. With the placeholder at index 0
    ''' selected it does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If ChoixAnimaux.SelectedIndex = 1 Then 'Choix-Nom-Animaux–Niveau1-Facile
            Dim SolutionNom(100) As String
            Dim choix As Integer
            SolutionNom(0) = "1"
            SolutionNom(1) = "2"
            SolutionNom(2) = "3"
            SolutionNom(3) = "4"
            SolutionNom(4) = "5"
            SolutionNom(5) = "6"
            SolutionNom(6) = "7"
            SolutionNom(7) = "8"
            SolutionNom(8) = "9"
            SolutionNom(9) = "10"
            SolutionNom(10) = "11"
            SolutionNom(11) = "12"
            SolutionNom(12) = "13"
            SolutionNom(13) = "14"
            SolutionNom(14) = "15"
            SolutionNom(15) = "16"
            SolutionNom(16) = "17"
            SolutionNom(17) = "18"
            SolutionNom(18) = "19"
            SolutionNom(19) = "20"
            SolutionNom(20) = "21"
            SolutionNom(21) = "22"
            SolutionNom(22) = "23"
            SolutionNom(23) = "24"
            SolutionNom(24) = "25"
            SolutionNom(25) = "26"
            SolutionNom(26) = "27"
            SolutionNom(27) = "28"
            SolutionNom(28) = "29"
            SolutionNom(29) = "30"
            SolutionNom(30) = "31"
            SolutionNom(31) = "32"
            SolutionNom(32) = "33"
            SolutionNom(33) = "34"
            SolutionNom(34) = "35"
            SolutionNom(35) = "36"
            SolutionNom(36) = "37"
            SolutionNom(37) = "38"
            SolutionNom(38) = "39"
            SolutionNom(39) = "40"
            SolutionNom(40) = "41"
            SolutionNom(41) = "42"
            SolutionNom(42) = "43"
            SolutionNom(43) = "44"
            SolutionNom(44) = "45"
            SolutionNom(45) = "46"
            SolutionNom(46) = "47"
            SolutionNom(47) = "48"
            SolutionNom(48) = "49"
            SolutionNom(49) = "50"
            SolutionNom(50) = "51"
            SolutionNom(51) = "52"
            SolutionNom(52) = "53"
            SolutionNom(53) = "54"
            SolutionNom(54) = "55"
            SolutionNom(55) = "56"
            SolutionNom(56) = "57"
            SolutionNom(57) = "58"
            SolutionNom(58) = "59"
            SolutionNom(59) = "60"
            SolutionNom(60) = "61"
            SolutionNom(61) = "62"
            SolutionNom(62) = "63"
            SolutionNom(63) = "64"
            SolutionNom(64) = "65"
            SolutionNom(65) = "66"
            SolutionNom(66) = "67"
            SolutionNom(67) = "68"
            SolutionNom(68) = "69"
            SolutionNom(69) = "70"
            SolutionNom(70) = "71"
            SolutionNom(71) = "72"
            SolutionNom(72) = "73"
            SolutionNom(73) = "74"
            SolutionNom(74) = "75"
            SolutionNom(75) = "76"
            SolutionNom(76) = "77"
            SolutionNom(77) = "78"
            SolutionNom(78) = "79"
            SolutionNom(79) = "80"
            SolutionNom(80) = "81"
            SolutionNom(81) = "82"
            SolutionNom(82) = "83"
            SolutionNom(83) = "84"
            SolutionNom(84) = "85"
            SolutionNom(85) = "86"
            SolutionNom(86) = "87"
            SolutionNom(87) = "88"
            SolutionNom(88) = "89"
            SolutionNom(89) = "90"
            SolutionNom(90) = "91"
            SolutionNom(91) = "92"
            SolutionNom(92) = "93"
            SolutionNom(93) = "94"
            SolutionNom(94) = "95"
            SolutionNom(95) = "96"
            SolutionNom(96) = "97"
            SolutionNom(97) = "98"
            SolutionNom(98) = "99"
            SolutionNom(99) = "100"
            Randomize()
            ' Gives 0, 1 or 2 as in the selection handler, so the image and option labels set
            ' below stay tied to the fixed answers in BtnReponse_Click.
            choix = Int(3 * Rnd() + 0)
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
            ' A check left over from the previous round would otherwise be graded against the new
            ' image.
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
            Me.Choix.Visible = True
            Enonce.Text = "Quel est le nom de cet animal"
            Tampon1Solution.Text = SolutionNom(choix)
            If SolutionNom(choix) = "1" Then
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "La canne"
            ElseIf SolutionNom(choix) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "La poule"
                P2.Text = "Le coq"
                P3.Text = "Le canard"
            ElseIf SolutionNom(choix) = "3" Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Les canetons"
                P2.Text = "Les poussins"
                P3.Text = "Les moineaux"
            End If
        End If
        If ChoixAnimaux.SelectedIndex = 2 Then 'Ecrire-Nom-Animaux–Niveau1-Facile
            Dim SolutionNom(2), Solution(2), Solution2(2) As String
            Dim choix As Integer
            SolutionNom(0) = "1"
            SolutionNom(1) = "2"
            Solution(0) = "le coq"
            Solution(1) = "la poule"
            Solution2(0) = "1"
            Solution2(1) = "2"
            Randomize()
            choix = Int(2 * Rnd() + 0)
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
            Me.Choix.Visible = False
            ' Clearing and re-enabling Reponse undoes the lock that BtnReponse_Click sets after
            ' each graded answer.
            Reponse.Text = ""
            ' This prompt matches the one set when the mode is picked, which also says "en
            ' minuscule".
            Enonce.Text = "Quel est le nom de cet animal : en minuscule"
            Tampon1Solution.Text = Solution(choix)
            If SolutionNom(choix) = "1" Then
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
            ElseIf SolutionNom(choix) = "2" Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chrono.Text -= 1 relies on implicit string-to-number conversion: "180" becomes 180, then
    ''' 179, stored back as "179", and the test below converts it again. After 180 ticks from a
    ''' fresh round it reaches 0 and the timer stops, so the count does not go below zero; that "0"
    ''' is the text BtnReponse_Click checks before refusing to grade.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            ' The time-out shows ImageRater with TempsFini instead of TexteRater. The answer
            ' controls stay enabled, but BtnReponse_Click grades no answer after it.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub

End Class
