''' <summary>
''' A single form drills the French verb être. The learner picks a tense in the TypeEtre combo box
''' and gets a random sentence in Enonce with the infinitive in parentheses. They type the
''' conjugated sentence in Solution and check it with BtnReponse against an answer held in the
''' hidden TamponSolution. Only combo indices 1 (present) and 2 (future) are served, from parallel
''' prompt and answer arrays that TypeEtre_SelectedIndexChanged and BtnOperation_Click each rebuild
''' locally and read at the same random position. Both of those handlers also reset the result
''' widgets and start Timer1 with Chrono at 180; Timer1_Tick counts Chrono down and, at zero, stops
''' and shows the time-up state. The only shared state is the controls: Chrono's text is the
''' countdown value, TamponSolution's text is the expected answer, and Solution.Enabled tells
''' whether an answer can still be entered.
''' </summary>
Public Class JeuxPAEtre

    'PROCEDURE LIE AU CHARGEMENT GRACE A LOAD() DU FORMULAIRE
    Private Sub JeuxPAEtre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start with every result indicator hidden and the answer boxes empty; the
        ' exercise-loading branches repeat this same reset, so each new exercise starts from this
        ' state.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TamponSolution.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ' Solution is the learner's input and SolutionOk is where the expected answer is revealed
        ' after a check; both start empty.
        Solution.Text = ""
        SolutionOk.Text = ""

        ' Other handlers go by the combo's position, not its text: index 0 is this placeholder, 1
        ' the present and 2 the future. Indices 3 to 5 are listed, but no handler has a branch for
        ' them, so choosing one loads no exercise.
        Dim Choix As String = "Choix"
        Dim PresentIndicatif As String = "Présent de l'indicatif"
        Dim FuturSimple As String = "Le futur simple de l'indicatif"
        Dim Imparfait As String = "L'imparfait de l'indicatif"
        Dim Passesimple As String = "Passé simple de l'indicatif "
        Dim PasseCompose As String = "Le passé composé de l'indicatif"

        ' The items are appended in this order, and that order fixes the index numbers that
        ' TypeEtre_SelectedIndexChanged, BtnOperation_Click and BtnReponse_Click test.
        TypeEtre.Items.AddRange(New Object() {Choix, PresentIndicatif, FuturSimple, Imparfait, Passesimple, PasseCompose})
        ' Moving the selection from none to 0 raises SelectedIndexChanged; that handler builds its
        ' arrays but matches neither branch, so the form stays idle until a tense is picked.
        TypeEtre.SelectedIndex = 0
    End Sub

    'PROCEDURE LIEE A L'EVENEMENT DE SELECTION DANS LE TypeEtre COMBOBOX
    Private Sub TypeEtre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeEtre.SelectedIndexChanged
        ' Each array is declared with upper bound 51, so it has 52 slots, but only slots 0 to 50
        ' are filled and the random pick below never reaches 51. Amusement and figure pair a
        ' prompt with its present-tense answer; ProblemeSol and ProblemeEnoncPot pair the same
        ' prompts with future-tense answers. Entry k of a prompt array must match entry k of its
        ' answer array, so add or remove lines in all of them together.
        Dim Amusement(51), figure(51) As String
        Dim ProblemeSol(51), ProblemeEnoncPot(51) As String
        ' i is still 0 while the arrays are filled, so each i + k below is simply k. It only
        ' becomes the random pick after the fill, which is why the fill has to come first.
        Dim i As Integer

        'CHARGEMENT DES EXERCICES
        Amusement(i + 0) = "Je (être) malade"
        Amusement(i + 1) = "Tu (être) mon oncle?"
        Amusement(i + 2) = "Il (être) au marché"
        Amusement(i + 3) = "Nous (être) à la maison"
        Amusement(i + 4) = "Vous (être) partis"
        Amusement(i + 5) = "Ils (être) contents"
        Amusement(i + 6) = "Je (être) élève"
        Amusement(i + 7) = "Tu (être) intelligent"
        Amusement(i + 8) = "Vous (être) braves"
        Amusement(i + 9) = "Nous (être) arrivés"
        Amusement(i + 10) = "Ils (être) fiers"
        Amusement(i + 11) = "Je (être)"
        Amusement(i + 12) = "Tu (être)"
        Amusement(i + 13) = "Il (être)"
        Amusement(i + 14) = "Nous (être)"
        Amusement(i + 15) = "Vous (être)"
        Amusement(i + 16) = "Ils (être)"
        Amusement(i + 17) = "Je (être) OUSMANE"
        Amusement(i + 18) = "Tu (être) NGONO"
        Amusement(i + 19) = "Il (être) KAMENI"
        Amusement(i + 20) = "Nous (être) LOWE"
        Amusement(i + 21) = "Vous (être) ETEME"
        Amusement(i + 22) = "Ils (être) ATANGANA"
        Amusement(i + 23) = "Je (être) Camerounais"
        Amusement(i + 24) = "Tu (être) Camerounais"
        Amusement(i + 25) = "Il (être) Camerounais"
        Amusement(i + 26) = "Nous (être) Camerounais"
        Amusement(i + 27) = "Vous (être) Camerounais"
        Amusement(i + 28) = "Ils (être) Camerounais"
        Amusement(i + 29) = "Je (être) Africain"
        Amusement(i + 30) = "Tu (être) Africain"
        Amusement(i + 31) = "Il (être) Africain"
        Amusement(i + 32) = "Nous (être) Africains"
        Amusement(i + 33) = "Vous (être) Africains"
        Amusement(i + 34) = "Ils (être) Africains"
        Amusement(i + 35) = "Je (être) un bon citoyen"
        Amusement(i + 36) = "Tu (être) un bon citoyen"
        Amusement(i + 37) = "Il (être) un bon citoyen"
        Amusement(i + 38) = "Nous (être) de bons citoyens"
        Amusement(i + 39) = "Vous (être) de bons citoyens"
        Amusement(i + 40) = "Ils (être) de bons citoyens"
        Amusement(i + 41) = "Je (être) un enfant respectueux"
        Amusement(i + 42) = "Tu (être) un enfant respectueux"
        Amusement(i + 43) = "Il (être) un enfant respectueux"
        Amusement(i + 44) = "Nous (être) des enfants respectueux"
        Amusement(i + 45) = "Vous (être) des enfants respectueux"
        Amusement(i + 46) = "Ils (être) des enfants respectueux"
        Amusement(i + 47) = "Je (être) un élève poli"
        Amusement(i + 48) = "Tu (être) un élève poli"
        Amusement(i + 49) = "Il (être) un élève poli"
        Amusement(i + 50) = "Nous (être) des élèves polis"

        ' These answers are compared with the typed text, so punctuation such as the question mark
        ' in entry 1 must be typed too.
        figure(i + 0) = "Je suis malade"
        figure(i + 1) = "Tu es mon oncle?"
        figure(i + 2) = "Il est au marché"
        figure(i + 3) = "Nous sommes à la maison"
        figure(i + 4) = "Vous êtes partis"
        figure(i + 5) = "Ils sont contents"
        figure(i + 6) = "Je suis élève"
        figure(i + 7) = "Tu es intelligent"
        figure(i + 8) = "Vous êtes braves"
        figure(i + 9) = "Nous sommes arrivés"
        figure(i + 10) = "Ils sont fiers"
        figure(i + 11) = "Je suis"
        figure(i + 12) = "Tu es"
        figure(i + 13) = "Il est"
        figure(i + 14) = "Nous sommes"
        figure(i + 15) = "Vous êtes"
        figure(i + 16) = "Ils sont"
        figure(i + 17) = "Je suis OUSMANE"
        figure(i + 18) = "Tu es NGONO"
        figure(i + 19) = "Il est KAMENI"
        figure(i + 20) = "Nous sommes LOWE"
        figure(i + 21) = "Vous êtes ETEME"
        figure(i + 22) = "Ils sont ATANGANA"
        figure(i + 23) = "Je suis Camerounais"
        figure(i + 24) = "Tu es Camerounais"
        figure(i + 25) = "Il est Camerounais"
        figure(i + 26) = "Nous sommes Camerounais"
        figure(i + 27) = "Vous êtes Camerounais"
        figure(i + 28) = "Ils sont Camerounais"
        figure(i + 29) = "Je suis Africain"
        figure(i + 30) = "Tu es Africain"
        figure(i + 31) = "Il est Africain"
        figure(i + 32) = "Nous sommes Africains"
        figure(i + 33) = "Vous êtes Africains"
        figure(i + 34) = "Ils sont Africains"
        figure(i + 35) = "Je suis un bon citoyen"
        figure(i + 36) = "Tu es un bon citoyen"
        figure(i + 37) = "Il est un bon citoyen"
        figure(i + 38) = "Nous sommes de bons citoyens"
        figure(i + 39) = "Vous êtes de bons citoyens"
        figure(i + 40) = "Ils sont de bons citoyens"
        figure(i + 41) = "Je suis un enfant respectueux"
        figure(i + 42) = "Tu es un enfant respectueux"
        figure(i + 43) = "Il est un enfant respectueux"
        figure(i + 44) = "Nous sommes des enfants respectueux"
        figure(i + 45) = "Vous êtes des enfants respectueux"
        figure(i + 46) = "Ils sont des enfants respectueux"
        figure(i + 47) = "Je suis un élève poli"
        figure(i + 48) = "Tu es un élève poli"
        figure(i + 49) = "Il est un élève poli"
        figure(i + 50) = "Nous sommes des élèves polis"

        ' The prompts for the future branch are the same sentences as Amusement; only the answer
        ' array differs between the two tenses.
        ProblemeSol(i + 0) = "Je (être) malade"
        ProblemeSol(i + 1) = "Tu (être) mon oncle?"
        ProblemeSol(i + 2) = "Il (être) au marché"
        ProblemeSol(i + 3) = "Nous (être) à la maison"
        ProblemeSol(i + 4) = "Vous (être) partis"
        ProblemeSol(i + 5) = "Ils (être) contents"
        ProblemeSol(i + 6) = "Je (être) élève"
        ProblemeSol(i + 7) = "Tu (être) intelligent"
        ProblemeSol(i + 8) = "Vous (être) braves"
        ProblemeSol(i + 9) = "Nous (être) arrivés"
        ProblemeSol(i + 10) = "Ils (être) fiers"
        ProblemeSol(i + 11) = "Je (être)"
        ProblemeSol(i + 12) = "Tu (être)"
        ProblemeSol(i + 13) = "Il (être)"
        ProblemeSol(i + 14) = "Nous (être)"
        ProblemeSol(i + 15) = "Vous (être)"
        ProblemeSol(i + 16) = "Ils (être)"
        ProblemeSol(i + 17) = "Je (être) OUSMANE"
        ProblemeSol(i + 18) = "Tu (être) NGONO"
        ProblemeSol(i + 19) = "Il (être) KAMENI"
        ProblemeSol(i + 20) = "Nous (être) LOWE"
        ProblemeSol(i + 21) = "Vous (être) ETEME"
        ProblemeSol(i + 22) = "Ils (être) ATANGANA"
        ProblemeSol(i + 23) = "Je (être) Camerounais"
        ProblemeSol(i + 24) = "Tu (être) Camerounais"
        ProblemeSol(i + 25) = "Il (être) Camerounais"
        ProblemeSol(i + 26) = "Nous (être) Camerounais"
        ProblemeSol(i + 27) = "Vous (être) Camerounais"
        ProblemeSol(i + 28) = "Ils (être) Camerounais"
        ProblemeSol(i + 29) = "Je (être) Africain"
        ProblemeSol(i + 30) = "Tu (être) Africain"
        ProblemeSol(i + 31) = "Il (être) Africain"
        ProblemeSol(i + 32) = "Nous (être) Africains"
        ProblemeSol(i + 33) = "Vous (être) Africains"
        ProblemeSol(i + 34) = "Ils (être) Africains"
        ProblemeSol(i + 35) = "Je (être) un bon citoyen"
        ProblemeSol(i + 36) = "Tu (être) un bon citoyen"
        ProblemeSol(i + 37) = "Il (être) un bon citoyen"
        ProblemeSol(i + 38) = "Nous (être) de bons citoyens"
        ProblemeSol(i + 39) = "Vous (être) de bons citoyens"
        ProblemeSol(i + 40) = "Ils (être) de bons citoyens"
        ProblemeSol(i + 41) = "Je (être) un enfant respectueux"
        ProblemeSol(i + 42) = "Tu (être) un enfant respectueux"
        ProblemeSol(i + 43) = "Il (être) un enfant respectueux"
        ProblemeSol(i + 44) = "Nous (être) des enfants respectueux"
        ProblemeSol(i + 45) = "Vous (être) des enfants respectueux"
        ProblemeSol(i + 46) = "Ils (être) des enfants respectueux"
        ProblemeSol(i + 47) = "Je (être) un élève poli"
        ProblemeSol(i + 48) = "Tu (être) un élève poli"
        ProblemeSol(i + 49) = "Il (être) un élève poli"
        ProblemeSol(i + 50) = "Nous (être) des élèves polis"

        ' These future-tense answers line up index for index with ProblemeSol.
        ProblemeEnoncPot(i + 0) = "Je serai malade"
        ProblemeEnoncPot(i + 1) = "Tu seras mon oncle?"
        ProblemeEnoncPot(i + 2) = "Il sera au marché"
        ProblemeEnoncPot(i + 3) = "Nous serons à la maison"
        ProblemeEnoncPot(i + 4) = "Vous serez partis"
        ProblemeEnoncPot(i + 5) = "Ils seront contents"
        ProblemeEnoncPot(i + 6) = "Je serai élève"
        ProblemeEnoncPot(i + 7) = "Tu seras intelligent"
        ProblemeEnoncPot(i + 8) = "Vous serez braves"
        ProblemeEnoncPot(i + 9) = "Nous serons arrivés"
        ProblemeEnoncPot(i + 10) = "Ils seront fiers"
        ProblemeEnoncPot(i + 11) = "Je serai"
        ProblemeEnoncPot(i + 12) = "Tu seras"
        ProblemeEnoncPot(i + 13) = "Il sera"
        ProblemeEnoncPot(i + 14) = "Nous serons"
        ProblemeEnoncPot(i + 15) = "Vous serez"
        ProblemeEnoncPot(i + 16) = "Ils seront"
        ProblemeEnoncPot(i + 17) = "Je serai OUSMANE"
        ProblemeEnoncPot(i + 18) = "Tu seras NGONO"
        ProblemeEnoncPot(i + 19) = "Il sera KAMENI"
        ProblemeEnoncPot(i + 20) = "Nous serons LOWE"
        ProblemeEnoncPot(i + 21) = "Vous serez ETEME"
        ProblemeEnoncPot(i + 22) = "Ils seront ATANGANA"
        ProblemeEnoncPot(i + 23) = "Je serai Camerounais"
        ProblemeEnoncPot(i + 24) = "Tu seras Camerounais"
        ProblemeEnoncPot(i + 25) = "Il sera Camerounais"
        ProblemeEnoncPot(i + 26) = "Nous serons Camerounais"
        ProblemeEnoncPot(i + 27) = "Vous serez Camerounais"
        ProblemeEnoncPot(i + 28) = "Ils seront Camerounais"
        ProblemeEnoncPot(i + 29) = "Je serai Africain"
        ProblemeEnoncPot(i + 30) = "Tu seras Africain"
        ProblemeEnoncPot(i + 31) = "Il sera Africain"
        ProblemeEnoncPot(i + 32) = "Nous serons Africains"
        ProblemeEnoncPot(i + 33) = "Vous serez Africains"
        ProblemeEnoncPot(i + 34) = "Ils seront Africains"
        ProblemeEnoncPot(i + 35) = "Je serai un bon citoyen"
        ProblemeEnoncPot(i + 36) = "Tu seras un bon citoyen"
        ProblemeEnoncPot(i + 37) = "Il sera un bon citoyen"
        ProblemeEnoncPot(i + 38) = "Nous serons de bons citoyens"
        ProblemeEnoncPot(i + 39) = "Vous serez de bons citoyens"
        ProblemeEnoncPot(i + 40) = "Ils seront de bons citoyens"
        ProblemeEnoncPot(i + 41) = "Je serai un enfant respectueux"
        ProblemeEnoncPot(i + 42) = "Tu seras un enfant respectueux"
        ProblemeEnoncPot(i + 43) = "Il sera un enfant respectueux"
        ProblemeEnoncPot(i + 44) = "Nous serons des enfants respectueux"
        ProblemeEnoncPot(i + 45) = "Vous serez des enfants respectueux"
        ProblemeEnoncPot(i + 46) = "Ils seront des enfants respectueux"
        ProblemeEnoncPot(i + 47) = "Je serai un élève poli"
        ProblemeEnoncPot(i + 48) = "Tu seras un élève poli"
        ProblemeEnoncPot(i + 49) = "Il sera un élève poli"
        ProblemeEnoncPot(i + 50) = "Nous serons des élèves polis"

        ' Randomize seeds Rnd from the system timer, so each run of the program gives a different
        ' sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so 51 * Rnd() lies in [0, 51) and Int truncates it to
        ' 0..50, exactly the filled range. For example, Rnd() = 0.5 gives 25.5 and i = 25: the
        ' prompt "Il (être) Camerounais" with the answer "Il est Camerounais" in the present
        ' branch or "Il sera Camerounais" in the future branch.
        i = Int((51 * Rnd()) + 0)


        ' For the present tense, earlier results are hidden and the answer fields cleared before
        ' the new prompt appears, so no verdict or text left from a previous exercise shows
        ' alongside this one.
        If TypeEtre.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False

            ' Restarting here means each newly loaded exercise gets a fresh count, whether the
            ' previous one timed out, was answered or was still running.
            Timer1.Start()
            Chrono.Text = "180"           ' Affichage de 180 s au démarrage

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""

            ' The prompt goes to Enonce and its answer to the hidden TamponSolution.
            ' BtnReponse_Click later reads the answer back from that control, because these arrays
            ' are local and gone once this handler returns.
            Enonce.Text = Amusement(i + 0)
            TamponSolution.Text = figure(i + 0)
        End If

        ' For the future tense, the reset is the same as above, but the answer comes from
        ' ProblemeEnoncPot. This block, the one above and the two in BtnOperation_Click repeat the
        ' same steps, so a change to one reset should be copied to the others.
        If TypeEtre.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False

            Timer1.Start()
            Chrono.Text = "180"           ' Affichage de 180 s au démarrage

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""

            ' The prompt array and answer array are read with the same i, which is what keeps the
            ' question and its expected answer paired.
            Enonce.Text = ProblemeSol(i + 0)
            TamponSolution.Text = ProblemeEnoncPot(i + 0)
        End If

    End Sub

    'PROCEDURE LIE A L'UTILISATION DU BOUTON REPONSE
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Only indices 1 and 2 are checked; with the placeholder or a tense that has no branch
        ' selected, the click does nothing.
        If TypeEtre.SelectedIndex = 1 Then
            ' The expected answer is revealed in SolutionOk on every click, before any check, so
            ' the learner sees the correct sentence whatever the verdict.
            SolutionOk.Text = TamponSolution.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' The typed text must equal the hidden answer string as a whole, so for example an
            ' extra trailing space sends the click to the failure block below.
            If Solution.Text = TamponSolution.Text Then
                ' Stopping the timer freezes Chrono at its current value, so the remaining time
                ' stays on screen and Timer1_Tick cannot later replace the verdict with the
                ' time-up state.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Disabling Solution ends the attempt; only TypeEtre_SelectedIndexChanged or
                ' BtnOperation_Click enables it again, when they load a new exercise.
                Solution.Enabled = False
            End If

            ' This test is the exact negation of the one above, so every click that gets this far
            ' runs exactly one of the two blocks. A further click after a verdict re-runs the
            ' check on the same disabled, unchanged text and gives the same result.
            If Solution.Text <> TamponSolution.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                Solution.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' The future branch uses the same checking steps; the tense only changes which answer
        ' TamponSolution was given when the exercise was loaded.
        If TypeEtre.SelectedIndex = 2 Then
            SolutionOk.Text = TamponSolution.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' A correct answer shows ImageTrouver and TexteTrouver and hides every failure and
            ' time-up indicator, so only one verdict is visible at a time.
            If Solution.Text = TamponSolution.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
            End If

            ' A wrong answer shows the failure image and text and hides the success and time-up
            ' indicators.
            If Solution.Text <> TamponSolution.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                Solution.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If


    End Sub

    'PROCEDURE LIE A L'UTILISATION DU BOUTON EXERCICE
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' This loads a fresh random exercise in the tense already selected, rebuilding the same
        ' local arrays as TypeEtre_SelectedIndexChanged. The two copies of the data must stay
        ' identical, or the exercise offered would depend on which control loaded it.
        Dim Amusement(51), figure(51) As String
        Dim ProblemeSol(51), ProblemeEnoncPot(51) As String
        ' As in the selection handler, i is 0 during the fill and only afterwards takes the random
        ' index.
        Dim i As Integer

        'CHARGEMENT DES EXERCICES
        Amusement(i + 0) = "Je (être) malade"
        Amusement(i + 1) = "Tu (être) mon oncle?"
        Amusement(i + 2) = "Il (être) au marché"
        Amusement(i + 3) = "Nous (être) à la maison"
        Amusement(i + 4) = "Vous (être) partis"
        Amusement(i + 5) = "Ils (être) contents"
        Amusement(i + 6) = "Je (être) élève"
        Amusement(i + 7) = "Tu (être) intelligent"
        Amusement(i + 8) = "Vous (être) braves"
        Amusement(i + 9) = "Nous (être) arrivés"
        Amusement(i + 10) = "Ils (être) fiers"
        Amusement(i + 11) = "Je (être)"
        Amusement(i + 12) = "Tu (être)"
        Amusement(i + 13) = "Il (être)"
        Amusement(i + 14) = "Nous (être)"
        Amusement(i + 15) = "Vous (être)"
        Amusement(i + 16) = "Ils (être)"
        Amusement(i + 17) = "Je (être) OUSMANE"
        Amusement(i + 18) = "Tu (être) NGONO"
        Amusement(i + 19) = "Il (être) KAMENI"
        Amusement(i + 20) = "Nous (être) LOWE"
        Amusement(i + 21) = "Vous (être) ETEME"
        Amusement(i + 22) = "Ils (être) ATANGANA"
        Amusement(i + 23) = "Je (être) Camerounais"
        Amusement(i + 24) = "Tu (être) Camerounais"
        Amusement(i + 25) = "Il (être) Camerounais"
        Amusement(i + 26) = "Nous (être) Camerounais"
        Amusement(i + 27) = "Vous (être) Camerounais"
        Amusement(i + 28) = "Ils (être) Camerounais"
        Amusement(i + 29) = "Je (être) Africain"
        Amusement(i + 30) = "Tu (être) Africain"
        Amusement(i + 31) = "Il (être) Africain"
        Amusement(i + 32) = "Nous (être) Africains"
        Amusement(i + 33) = "Vous (être) Africains"
        Amusement(i + 34) = "Ils (être) Africains"
        Amusement(i + 35) = "Je (être) un bon citoyen"
        Amusement(i + 36) = "Tu (être) un bon citoyen"
        Amusement(i + 37) = "Il (être) un bon citoyen"
        Amusement(i + 38) = "Nous (être) de bons citoyens"
        Amusement(i + 39) = "Vous (être) de bons citoyens"
        Amusement(i + 40) = "Ils (être) de bons citoyens"
        Amusement(i + 41) = "Je (être) un enfant respectueux"
        Amusement(i + 42) = "Tu (être) un enfant respectueux"
        Amusement(i + 43) = "Il (être) un enfant respectueux"
        Amusement(i + 44) = "Nous (être) des enfants respectueux"
        Amusement(i + 45) = "Vous (être) des enfants respectueux"
        Amusement(i + 46) = "Ils (être) des enfants respectueux"
        Amusement(i + 47) = "Je (être) un élève poli"
        Amusement(i + 48) = "Tu (être) un élève poli"
        Amusement(i + 49) = "Il (être) un élève poli"
        Amusement(i + 50) = "Nous (être) des élèves polis"

        ' The present-tense answers, aligned with Amusement by index.
        figure(i + 0) = "Je suis malade"
        figure(i + 1) = "Tu es mon oncle?"
        figure(i + 2) = "Il est au marché"
        figure(i + 3) = "Nous sommes à la maison"
        figure(i + 4) = "Vous êtes partis"
        figure(i + 5) = "Ils sont contents"
        figure(i + 6) = "Je suis élève"
        figure(i + 7) = "Tu es intelligent"
        figure(i + 8) = "Vous êtes braves"
        figure(i + 9) = "Nous sommes arrivés"
        figure(i + 10) = "Ils sont fiers"
        figure(i + 11) = "Je suis"
        figure(i + 12) = "Tu es"
        figure(i + 13) = "Il est"
        figure(i + 14) = "Nous sommes"
        figure(i + 15) = "Vous êtes"
        figure(i + 16) = "Ils sont"
        figure(i + 17) = "Je suis OUSMANE"
        figure(i + 18) = "Tu es NGONO"
        figure(i + 19) = "Il est KAMENI"
        figure(i + 20) = "Nous sommes LOWE"
        figure(i + 21) = "Vous êtes ETEME"
        figure(i + 22) = "Ils sont ATANGANA"
        figure(i + 23) = "Je suis Camerounais"
        figure(i + 24) = "Tu es Camerounais"
        figure(i + 25) = "Il est Camerounais"
        figure(i + 26) = "Nous sommes Camerounais"
        figure(i + 27) = "Vous êtes Camerounais"
        figure(i + 28) = "Ils sont Camerounais"
        figure(i + 29) = "Je suis Africain"
        figure(i + 30) = "Tu es Africain"
        figure(i + 31) = "Il est Africain"
        figure(i + 32) = "Nous sommes Africains"
        figure(i + 33) = "Vous êtes Africains"
        figure(i + 34) = "Ils sont Africains"
        figure(i + 35) = "Je suis un bon citoyen"
        figure(i + 36) = "Tu es un bon citoyen"
        figure(i + 37) = "Il est un bon citoyen"
        figure(i + 38) = "Nous sommes de bons citoyens"
        figure(i + 39) = "Vous êtes de bons citoyens"
        figure(i + 40) = "Ils sont de bons citoyens"
        figure(i + 41) = "Je suis un enfant respectueux"
        figure(i + 42) = "Tu es un enfant respectueux"
        figure(i + 43) = "Il est un enfant respectueux"
        figure(i + 44) = "Nous sommes des enfants respectueux"
        figure(i + 45) = "Vous êtes des enfants respectueux"
        figure(i + 46) = "Ils sont des enfants respectueux"
        figure(i + 47) = "Je suis un élève poli"
        figure(i + 48) = "Tu es un élève poli"
        figure(i + 49) = "Il est un élève poli"
        figure(i + 50) = "Nous sommes des élèves polis"

        ProblemeSol(i + 0) = "Je (être) malade"
        ProblemeSol(i + 1) = "Tu (être) mon oncle?"
        ProblemeSol(i + 2) = "Il (être) au marché"
        ProblemeSol(i + 3) = "Nous (être) à la maison"
        ProblemeSol(i + 4) = "Vous (être) partis"
        ProblemeSol(i + 5) = "Ils (être) contents"
        ProblemeSol(i + 6) = "Je (être) élève"
        ProblemeSol(i + 7) = "Tu (être) intelligent"
        ProblemeSol(i + 8) = "Vous (être) braves"
        ProblemeSol(i + 9) = "Nous (être) arrivés"
        ProblemeSol(i + 10) = "Ils (être) fiers"
        ProblemeSol(i + 11) = "Je (être)"
        ProblemeSol(i + 12) = "Tu (être)"
        ProblemeSol(i + 13) = "Il (être)"
        ProblemeSol(i + 14) = "Nous (être)"
        ProblemeSol(i + 15) = "Vous (être)"
        ProblemeSol(i + 16) = "Ils (être)"
        ProblemeSol(i + 17) = "Je (être) OUSMANE"
        ProblemeSol(i + 18) = "Tu (être) NGONO"
        ProblemeSol(i + 19) = "Il (être) KAMENI"
        ProblemeSol(i + 20) = "Nous (être) LOWE"
        ProblemeSol(i + 21) = "Vous (être) ETEME"
        ProblemeSol(i + 22) = "Ils (être) ATANGANA"
        ProblemeSol(i + 23) = "Je (être) Camerounais"
        ProblemeSol(i + 24) = "Tu (être) Camerounais"
        ProblemeSol(i + 25) = "Il (être) Camerounais"
        ProblemeSol(i + 26) = "Nous (être) Camerounais"
        ProblemeSol(i + 27) = "Vous (être) Camerounais"
        ProblemeSol(i + 28) = "Ils (être) Camerounais"
        ProblemeSol(i + 29) = "Je (être) Africain"
        ProblemeSol(i + 30) = "Tu (être) Africain"
        ProblemeSol(i + 31) = "Il (être) Africain"
        ProblemeSol(i + 32) = "Nous (être) Africains"
        ProblemeSol(i + 33) = "Vous (être) Africains"
        ProblemeSol(i + 34) = "Ils (être) Africains"
        ProblemeSol(i + 35) = "Je (être) un bon citoyen"
        ProblemeSol(i + 36) = "Tu (être) un bon citoyen"
        ProblemeSol(i + 37) = "Il (être) un bon citoyen"
        ProblemeSol(i + 38) = "Nous (être) de bons citoyens"
        ProblemeSol(i + 39) = "Vous (être) de bons citoyens"
        ProblemeSol(i + 40) = "Ils (être) de bons citoyens"
        ProblemeSol(i + 41) = "Je (être) un enfant respectueux"
        ProblemeSol(i + 42) = "Tu (être) un enfant respectueux"
        ProblemeSol(i + 43) = "Il (être) un enfant respectueux"
        ProblemeSol(i + 44) = "Nous (être) des enfants respectueux"
        ProblemeSol(i + 45) = "Vous (être) des enfants respectueux"
        ProblemeSol(i + 46) = "Ils (être) des enfants respectueux"
        ProblemeSol(i + 47) = "Je (être) un élève poli"
        ProblemeSol(i + 48) = "Tu (être) un élève poli"
        ProblemeSol(i + 49) = "Il (être) un élève poli"
        ProblemeSol(i + 50) = "Nous (être) des élèves polis"


        ' The future-tense answers, aligned with ProblemeSol by index.
        ProblemeEnoncPot(i + 0) = "Je serai malade"
        ProblemeEnoncPot(i + 1) = "Tu seras mon oncle?"
        ProblemeEnoncPot(i + 2) = "Il sera au marché"
        ProblemeEnoncPot(i + 3) = "Nous serons à la maison"
        ProblemeEnoncPot(i + 4) = "Vous serez partis"
        ProblemeEnoncPot(i + 5) = "Ils seront contents"
        ProblemeEnoncPot(i + 6) = "Je serai élève"
        ProblemeEnoncPot(i + 7) = "Tu seras intelligent"
        ProblemeEnoncPot(i + 8) = "Vous serez braves"
        ProblemeEnoncPot(i + 9) = "Nous serons arrivés"
        ProblemeEnoncPot(i + 10) = "Ils seront fiers"
        ProblemeEnoncPot(i + 11) = "Je serai"
        ProblemeEnoncPot(i + 12) = "Tu seras"
        ProblemeEnoncPot(i + 13) = "Il sera"
        ProblemeEnoncPot(i + 14) = "Nous serons"
        ProblemeEnoncPot(i + 15) = "Vous serez"
        ProblemeEnoncPot(i + 16) = "Ils seront"
        ProblemeEnoncPot(i + 17) = "Je serai OUSMANE"
        ProblemeEnoncPot(i + 18) = "Tu seras NGONO"
        ProblemeEnoncPot(i + 19) = "Il sera KAMENI"
        ProblemeEnoncPot(i + 20) = "Nous serons LOWE"
        ProblemeEnoncPot(i + 21) = "Vous serez ETEME"
        ProblemeEnoncPot(i + 22) = "Ils seront ATANGANA"
        ProblemeEnoncPot(i + 23) = "Je serai Camerounais"
        ProblemeEnoncPot(i + 24) = "Tu seras Camerounais"
        ProblemeEnoncPot(i + 25) = "Il sera Camerounais"
        ProblemeEnoncPot(i + 26) = "Nous serons Camerounais"
        ProblemeEnoncPot(i + 27) = "Vous serez Camerounais"
        ProblemeEnoncPot(i + 28) = "Ils seront Camerounais"
        ProblemeEnoncPot(i + 29) = "Je serai Africain"
        ProblemeEnoncPot(i + 30) = "Tu seras Africain"
        ProblemeEnoncPot(i + 31) = "Il sera Africain"
        ProblemeEnoncPot(i + 32) = "Nous serons Africains"
        ProblemeEnoncPot(i + 33) = "Vous serez Africains"
        ProblemeEnoncPot(i + 34) = "Ils seront Africains"
        ProblemeEnoncPot(i + 35) = "Je serai un bon citoyen"
        ProblemeEnoncPot(i + 36) = "Tu seras un bon citoyen"
        ProblemeEnoncPot(i + 37) = "Il sera un bon citoyen"
        ProblemeEnoncPot(i + 38) = "Nous serons de bons citoyens"
        ProblemeEnoncPot(i + 39) = "Vous serez de bons citoyens"
        ProblemeEnoncPot(i + 40) = "Ils seront de bons citoyens"
        ProblemeEnoncPot(i + 41) = "Je serai un enfant respectueux"
        ProblemeEnoncPot(i + 42) = "Tu seras un enfant respectueux"
        ProblemeEnoncPot(i + 43) = "Il sera un enfant respectueux"
        ProblemeEnoncPot(i + 44) = "Nous serons des enfants respectueux"
        ProblemeEnoncPot(i + 45) = "Vous serez des enfants respectueux"
        ProblemeEnoncPot(i + 46) = "Ils seront des enfants respectueux"
        ProblemeEnoncPot(i + 47) = "Je serai un élève poli"
        ProblemeEnoncPot(i + 48) = "Tu seras un élève poli"
        ProblemeEnoncPot(i + 49) = "Il sera un élève poli"
        ProblemeEnoncPot(i + 50) = "Nous serons des élèves polis"

        ' Randomize reseeds on every click, and nothing excludes the previous index, so the same
        ' exercise can come up twice in a row.
        Randomize()
        ' The range is the same 0..50; for example, Rnd() = 0.99 gives 50.49 and i = 50, the last
        ' filled entry.
        i = Int((51 * Rnd()) + 0)

        ' With index 0 or 3 to 5 selected the click changes nothing, and any countdown already
        ' running carries on.
        If TypeEtre.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False

            ' Clicking during a running exercise skips it and gives the new one the full count
            ' again.
            Timer1.Start()
            Chrono.Text = "180"           ' Affichage de 180 s au démarrage

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""

            ' The prompt and its answer are taken at the same i, so Enonce and TamponSolution
            ' always belong to the same exercise.
            Enonce.Text = Amusement(i + 0)
            TamponSolution.Text = figure(i + 0)
        End If

        If TypeEtre.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False

            Timer1.Start()
            Chrono.Text = "180"           ' Affichage de 180 s au démarrage

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""

            ' The future prompts are the same sentences as the present ones; only TamponSolution's
            ' text differs from the present branch.
            Enonce.Text = ProblemeSol(i + 0)
            TamponSolution.Text = ProblemeEnoncPot(i + 0)
        End If
    End Sub

    'PROCEDURE LIE A LA MISE EN ROUTE DU TEMPS
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text: VB converts it to a number, subtracts 1 and writes the
        ' result back as text. Chrono therefore has to hold a number whenever the timer runs,
        ' which both exercise loaders ensure by writing "180" each time they start it.
        Chrono.Text -= 1
        ' Starting from 180, zero is reached on the 180th tick. Stopping here leaves the count at
        ' 0, which is the value BtnReponse_Click tests to keep the time-up display.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Time-up shows the failure image with the TempsFini label rather than TexteRater, and
            ' clears any success indicator.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' With Solution disabled no more typing is possible; a click on BtnReponse now only
            ' reveals the expected answer.
            Solution.Enabled = False
        End If
    End Sub
End Class
