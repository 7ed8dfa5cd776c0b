''' <summary>
''' Runs a timed drill on conjugating the French verb être. The tense picked in TypeEtre decides
''' which answer table is used. A random prompt goes into Enonce, and its expected sentence is kept
''' in the hidden TamponSolution. TypeEtre_SelectedIndexChanged and BtnOperation_Click start a round
''' the same way: they rebuild four parallel string tables, draw one index, reset the result widgets
''' and restart Timer1 with 120 in Chrono. Timer1_Tick counts Chrono down and closes the round at
''' zero, while BtnReponse_Click compares Solution with TamponSolution and shows the success or
''' failure controls. The handlers pass state to each other through controls: Chrono's text,
''' TamponSolution's text, Solution's enabled flag and TypeEtre's selected index.
''' </summary>
Public Class JeuxPFEtre

    ''' <summary>
    ''' Puts the form in the same neutral state that a new round sets up: no verdict, no time-up
    ''' message, answer box empty and editable. Then it fills the tense list.
    ''' </summary>
    Private Sub JeuxPFEtre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each result control starts hidden. Only Timer1_Tick and BtnReponse_Click make them
        ' visible, so nothing is shown before a round has been answered or has run out.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TamponSolution.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' The answer box starts editable. A verdict or time-up disables it, and only the start of
        ' a new round enables it again.
        Solution.Enabled = True
        Solution.Text = ""
        SolutionOk.Text = ""
        ' AddRange appends to whatever TypeEtre already holds, so the item order here fixes the
        ' indices the other handlers test. 0 is the "Choix" placeholder, 1 is the present and 2 is
        ' the future simple. The handlers in this class never act on items 3 to 5.
        TypeEtre.Items.AddRange(New Object() {"Choix", "Présent de l'indicatif", "Le futur simple de l'indicatif", "L'imparfait de l'indicatif", _
        "Passé simple de l'indicatif ", "Le passé composé de l'indicatif"})
        ' Changing SelectedIndex raises SelectedIndexChanged. That handler then runs once during
        ' load, but index 0 matches neither of its branches, so no round starts and Timer1 stays
        ' stopped.
        TypeEtre.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Starts a round whenever the user picks a different tense. ComboBox raises this event only
    ''' when the index actually changes, so picking the same tense again draws nothing new;
    ''' BtnOperation_Click is the way to get another sentence in the current tense.
    ''' </summary>
    Private Sub TypeEtre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeEtre.SelectedIndexChanged
        ' The four arrays are parallel: the same index names the same sentence in each one, as
        ' prompt, present answer and future answer. They are locals rebuilt on every call and
        ' dropped when the handler returns. The draw below uses only indices 0 to 50.
        Dim enonces(51) As String
        ' solutionEnp is filled with exactly the same strings as enonces, and it serves as the
        ' prompt table for the future-tense branch. A given draw therefore shows the same prompt
        ' in both tenses.
        Dim solutionEnp(51) As String
        Dim solutionPresent(51) As String
        Dim solutionAvenir(51) As String

        ' Each prompt keeps the infinitive in brackets where the conjugated form belongs. For
        ' example, index 3 gives "Nous (être) à la maison", whose present answer is "Nous sommes à
        ' la maison" and whose future answer is "Nous serons à la maison".
        enonces(0) = "Je (être) malade"
        enonces(1) = "Tu (être) mon oncle?"
        enonces(2) = "Il (être) au marché"
        enonces(3) = "Nous (être) à la maison"
        enonces(4) = "Vous (être) partis"
        enonces(5) = "Ils (être) contents"
        enonces(6) = "Je (être) élève"
        enonces(7) = "Tu (être) intelligent"
        enonces(8) = "Vous (être) braves"
        enonces(9) = "Nous (être) arrivés"
        enonces(10) = "Ils (être) fiers"
        enonces(11) = "Je (être)"
        enonces(12) = "Tu (être)"
        enonces(13) = "Il (être)"
        enonces(14) = "Nous (être)"
        enonces(15) = "Vous (être)"
        enonces(16) = "Ils (être)"
        enonces(17) = "Je (être) OUSMANE"
        enonces(18) = "Tu (être) NGONO"
        enonces(19) = "Il (être) KAMENI"
        enonces(20) = "Nous (être) LOWE"
        enonces(21) = "Vous (être) ETEME"
        enonces(22) = "Ils (être) ATANGANA"
        enonces(23) = "Je (être) Camerounais"
        enonces(24) = "Tu (être) Camerounais"
        enonces(25) = "Il (être) Camerounais"
        enonces(26) = "Nous (être) Camerounais"
        enonces(27) = "Vous (être) Camerounais"
        enonces(28) = "Ils (être) Camerounais"
        enonces(29) = "Je (être) Africain"
        enonces(30) = "Tu (être) Africain"
        enonces(31) = "Il (être) Africain"
        enonces(32) = "Nous (être) Africains"
        enonces(33) = "Vous (être) Africains"
        enonces(34) = "Ils (être) Africains"
        enonces(35) = "Je (être) un bon citoyen"
        enonces(36) = "Tu (être) un bon citoyen"
        enonces(37) = "Il (être) un bon citoyen"
        enonces(38) = "Nous (être) de bons citoyens"
        enonces(39) = "Vous (être) de bons citoyens"
        enonces(40) = "Ils (être) de bons citoyens"
        enonces(41) = "Je (être) un enfant respectueux"
        enonces(42) = "Tu (être) un enfant respectueux"
        enonces(43) = "Il (être) un enfant respectueux"
        enonces(44) = "Nous (être) des enfants respectueux"
        enonces(45) = "Vous (être) des enfants respectueux"
        enonces(46) = "Ils (être) des enfants respectueux"
        enonces(47) = "Je (être) un élève poli"
        enonces(48) = "Tu (être) un élève poli"
        enonces(49) = "Il (être) un élève poli"
        enonces(50) = "Nous (être) des élèves polis"


        ' Present-tense answers, aligned index for index with enonces. A player's text must equal
        ' one of these entries exactly, spaces, accents and punctuation such as the "?" in entry 1
        ' included.
        solutionPresent(0) = "Je suis malade"
        solutionPresent(1) = "Tu es mon oncle?"
        solutionPresent(2) = "Il est au marché"
        solutionPresent(3) = "Nous sommes à la maison"
        solutionPresent(4) = "Vous êtes partis"
        solutionPresent(5) = "Ils sont contents"
        solutionPresent(6) = "Je suis élève"
        solutionPresent(7) = "Tu es intelligent"
        solutionPresent(8) = "Vous êtes braves"
        solutionPresent(9) = "Nous sommes arrivés"
        solutionPresent(10) = "Ils sont fiers"
        solutionPresent(11) = "Je suis"
        solutionPresent(12) = "Tu es"
        solutionPresent(13) = "Il est"
        solutionPresent(14) = "Nous sommes"
        solutionPresent(15) = "Vous êtes"
        solutionPresent(16) = "Ils sont"
        solutionPresent(17) = "Je suis OUSMANE"
        solutionPresent(18) = "Tu es NGONO"
        solutionPresent(19) = "Il est KAMENI"
        solutionPresent(20) = "Nous sommes LOWE"
        solutionPresent(21) = "Vous êtes ETEME"
        solutionPresent(22) = "Ils sont ATANGANA"
        solutionPresent(23) = "Je suis Camerounais"
        solutionPresent(24) = "Tu es Camerounais"
        solutionPresent(25) = "Il est Camerounais"
        solutionPresent(26) = "Nous sommes Camerounais"
        solutionPresent(27) = "Vous êtes Camerounais"
        solutionPresent(28) = "Ils sont Camerounais"
        solutionPresent(29) = "Je suis Africain"
        solutionPresent(30) = "Tu es Africain"
        solutionPresent(31) = "Il est Africain"
        solutionPresent(32) = "Nous sommes Africains"
        solutionPresent(33) = "Vous êtes Africains"
        solutionPresent(34) = "Ils sont Africains"
        solutionPresent(35) = "Je suis un bon citoyen"
        solutionPresent(36) = "Tu es un bon citoyen"
        solutionPresent(37) = "Il est un bon citoyen"
        solutionPresent(38) = "Nous sommes de bons citoyens"
        solutionPresent(39) = "Vous êtes de bons citoyens"
        solutionPresent(40) = "Ils sont de bons citoyens"
        solutionPresent(41) = "Je suis un enfant respectueux"
        solutionPresent(42) = "Tu es un enfant respectueux"
        solutionPresent(43) = "Il est un enfant respectueux"
        solutionPresent(44) = "Nous sommes des enfants respectueux"
        solutionPresent(45) = "Vous êtes des enfants respectueux"
        solutionPresent(46) = "Ils sont des enfants respectueux"
        solutionPresent(47) = "Je suis un élève poli"
        solutionPresent(48) = "Tu es un élève poli"
        solutionPresent(49) = "Il est un élève poli"
        solutionPresent(50) = "Nous sommes des élèves polis"


        ' Prompt strings for the future-tense branch. Keep them aligned with solutionAvenir, and
        ' with enonces if both tenses are to keep showing the same prompt for a given index.
        solutionEnp(0) = "Je (être) malade"
        solutionEnp(1) = "Tu (être) mon oncle?"
        solutionEnp(2) = "Il (être) au marché"
        solutionEnp(3) = "Nous (être) à la maison"
        solutionEnp(4) = "Vous (être) partis"
        solutionEnp(5) = "Ils (être) contents"
        solutionEnp(6) = "Je (être) élève"
        solutionEnp(7) = "Tu (être) intelligent"
        solutionEnp(8) = "Vous (être) braves"
        solutionEnp(9) = "Nous (être) arrivés"
        solutionEnp(10) = "Ils (être) fiers"
        solutionEnp(11) = "Je (être)"
        solutionEnp(12) = "Tu (être)"
        solutionEnp(13) = "Il (être)"
        solutionEnp(14) = "Nous (être)"
        solutionEnp(15) = "Vous (être)"
        solutionEnp(16) = "Ils (être)"
        solutionEnp(17) = "Je (être) OUSMANE"
        solutionEnp(18) = "Tu (être) NGONO"
        solutionEnp(19) = "Il (être) KAMENI"
        solutionEnp(20) = "Nous (être) LOWE"
        solutionEnp(21) = "Vous (être) ETEME"
        solutionEnp(22) = "Ils (être) ATANGANA"
        solutionEnp(23) = "Je (être) Camerounais"
        solutionEnp(24) = "Tu (être) Camerounais"
        solutionEnp(25) = "Il (être) Camerounais"
        solutionEnp(26) = "Nous (être) Camerounais"
        solutionEnp(27) = "Vous (être) Camerounais"
        solutionEnp(28) = "Ils (être) Camerounais"
        solutionEnp(29) = "Je (être) Africain"
        solutionEnp(30) = "Tu (être) Africain"
        solutionEnp(31) = "Il (être) Africain"
        solutionEnp(32) = "Nous (être) Africains"
        solutionEnp(33) = "Vous (être) Africains"
        solutionEnp(34) = "Ils (être) Africains"
        solutionEnp(35) = "Je (être) un bon citoyen"
        solutionEnp(36) = "Tu (être) un bon citoyen"
        solutionEnp(37) = "Il (être) un bon citoyen"
        solutionEnp(38) = "Nous (être) de bons citoyens"
        solutionEnp(39) = "Vous (être) de bons citoyens"
        solutionEnp(40) = "Ils (être) de bons citoyens"
        solutionEnp(41) = "Je (être) un enfant respectueux"
        solutionEnp(42) = "Tu (être) un enfant respectueux"
        solutionEnp(43) = "Il (être) un enfant respectueux"
        solutionEnp(44) = "Nous (être) des enfants respectueux"
        solutionEnp(45) = "Vous (être) des enfants respectueux"
        solutionEnp(46) = "Ils (être) des enfants respectueux"
        solutionEnp(47) = "Je (être) un élève poli"
        solutionEnp(48) = "Tu (être) un élève poli"
        solutionEnp(49) = "Il (être) un élève poli"
        solutionEnp(50) = "Nous (être) des élèves polis"

        ' Future simple answers, aligned with solutionEnp. Entry 4 "Vous serez partis" answers the
        ' prompt "Vous (être) partis".
        solutionAvenir(0) = "Je serai malade"
        solutionAvenir(1) = "Tu seras mon oncle?"
        solutionAvenir(2) = "Il sera au marché"
        solutionAvenir(3) = "Nous serons à la maison"
        solutionAvenir(4) = "Vous serez partis"
        solutionAvenir(5) = "Ils seront contents"
        solutionAvenir(6) = "Je serai élève"
        solutionAvenir(7) = "Tu seras intelligent"
        solutionAvenir(8) = "Vous serez braves"
        solutionAvenir(9) = "Nous serons arrivés"
        solutionAvenir(10) = "Ils seront fiers"
        solutionAvenir(11) = "Je serai"
        solutionAvenir(12) = "Tu seras"
        solutionAvenir(13) = "Il sera"
        solutionAvenir(14) = "Nous serons"
        solutionAvenir(15) = "Vous serez"
        solutionAvenir(16) = "Ils seront"
        solutionAvenir(17) = "Je serai OUSMANE"
        solutionAvenir(18) = "Tu seras NGONO"
        solutionAvenir(19) = "Il sera KAMENI"
        solutionAvenir(20) = "Nous serons LOWE"
        solutionAvenir(21) = "Vous serez ETEME"
        solutionAvenir(22) = "Ils seront ATANGANA"
        solutionAvenir(23) = "Je serai Camerounais"
        solutionAvenir(24) = "Tu seras Camerounais"
        solutionAvenir(25) = "Il sera Camerounais"
        solutionAvenir(26) = "Nous serons Camerounais"
        solutionAvenir(27) = "Vous serez Camerounais"
        solutionAvenir(28) = "Ils seront Camerounais"
        solutionAvenir(29) = "Je serai Africain"
        solutionAvenir(30) = "Tu seras Africain"
        solutionAvenir(31) = "Il sera Africain"
        solutionAvenir(32) = "Nous serons Africains"
        solutionAvenir(33) = "Vous serez Africains"
        solutionAvenir(34) = "Ils seront Africains"
        solutionAvenir(35) = "Je serai un bon citoyen"
        solutionAvenir(36) = "Tu seras un bon citoyen"
        solutionAvenir(37) = "Il sera un bon citoyen"
        solutionAvenir(38) = "Nous serons de bons citoyens"
        solutionAvenir(39) = "Vous serez de bons citoyens"
        solutionAvenir(40) = "Ils seront de bons citoyens"
        solutionAvenir(41) = "Je serai un enfant respectueux"
        solutionAvenir(42) = "Tu seras un enfant respectueux"
        solutionAvenir(43) = "Il sera un enfant respectueux"
        solutionAvenir(44) = "Nous serons des enfants respectueux"
        solutionAvenir(45) = "Vous serez des enfants respectueux"
        solutionAvenir(46) = "Ils seront des enfants respectueux"
        solutionAvenir(47) = "Je serai un élève poli"
        solutionAvenir(48) = "Tu seras un élève poli"
        solutionAvenir(49) = "Il sera un élève poli"
        solutionAvenir(50) = "Nous serons des élèves polis"

        ' Reseeds Rnd from the system timer, so each round's draw does not follow the same fixed
        ' sequence every time the program runs.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, and it is scaled by 51 and
        ' truncated by Int, so hasard runs from 0 to 50. For example, Rnd = 0.5 gives 25.5 and
        ' then 25, "Il (être) Camerounais", while Rnd = 0.999 gives 50.949 and then 50, the last
        ' filled entry.
        Dim hasard As Integer = Int((50 - 0 + 1) * Rnd() + 0)

        ' Only the present (1) and future simple (2) entries start a round. Any other index leaves
        ' the form and the timer as they were.
        If TypeEtre.SelectedIndex = 1 Then
            ' Clears any verdict or time-up message left over from the previous round before the
            ' new prompt appears.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False
            ' The timer is started before Chrono is reset. Both happen in this same handler on the
            ' UI thread, so no tick can slip in between and read the old value.
            Timer1.Start()
            ' Chrono holds the remaining count as text. Timer1_Tick converts it to a number and
            ' subtracts one on each tick, so 120 is the number of ticks the player gets.
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            ' Empties the box where BtnReponse_Click writes the expected sentence, so the previous
            ' round's answer is not left showing.
            SolutionOk.Text = ""
            ' The prompt for the present tense comes from enonces at the drawn index.
            Enonce.Text = enonces(hasard)
            ' The expected sentence is kept in the hidden TamponSolution, because the arrays are
            ' locals. BtnReponse_Click reads it back from here to judge and to reveal the answer.
            TamponSolution.Text = solutionPresent(hasard)

        ElseIf TypeEtre.SelectedIndex = 2 Then
            ' Same reset as the present-tense branch. Only the two tables read at the end differ.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False
            Timer1.Start()
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
            ' For the future tense the prompt is taken from solutionEnp rather than enonces. Its
            ' strings are identical, so the player sees the same prompt either way.
            Enonce.Text = solutionEnp(hasard)
            ' Stores the future simple answer at the same index. For example, hasard 9 stores
            ' "Nous serons arrivés".
            TamponSolution.Text = solutionAvenir(hasard)
        End If

    End Sub

    ''' <summary>
    ''' Judges the player's answer for the tense now selected. It first writes the expected sentence
    ''' into SolutionOk, then returns early if Chrono has reached zero. Otherwise it stops the
    ''' timer, shows exactly one of the two verdicts and closes the answer box.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The tense is read from TypeEtre at click time. If the user switches to "Choix" or to
        ' items 3 to 5 after a round starts, neither branch runs and the click does nothing.
        If TypeEtre.SelectedIndex = 1 Then
            SolutionOk.Text = TamponSolution.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' The two tests below are strict opposites on the same pair of strings, so exactly one
            ' of them runs. A match requires the exact full sentence. For example, "je suis
            ' malade" typed against "Je suis malade" differs in its first character and goes to
            ' the failure branch.
            If Solution.Text = TamponSolution.Text Then
                ' Stopping the timer freezes Chrono at its current value, so Timer1_Tick cannot
                ' later replace this verdict with the time-up message.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Disabling the box ends the round. Only a new round started from TypeEtre or
                ' BtnOperation enables it again.
                Solution.Enabled = False
            End If
            ' An empty Solution also lands here and counts as a wrong answer, because it differs
            ' from every stored sentence.
            If Solution.Text <> TamponSolution.Text Then
                Timer1.Stop()
                ' Shows the failure picture together with its text. This differs from the time-up
                ' case in Timer1_Tick, which pairs the same picture with TempsFini instead.
                ImageRater.Visible = True
                TexteRater.Visible = True
                Solution.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If
        ' The future-tense branch mirrors the present-tense one line for line. Both compare
        ' Solution against TamponSolution, which the round-start handlers have already filled with
        ' the answer for the right tense.
        If TypeEtre.SelectedIndex = 2 Then
            SolutionOk.Text = TamponSolution.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            If Solution.Text = TamponSolution.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
            End If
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

    ''' <summary>
    ''' Draws a new sentence in the tense already selected, with the same tables and the same reset
    ''' as TypeEtre_SelectedIndexChanged. The sentence tables are repeated here, so an edit to any
    ''' sentence must be made in both handlers, or the two ways of starting a round will disagree.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' These arrays are locals too, so the index drawn below always refers to tables rebuilt on
        ' this call.
        Dim enonces(51) As String
        Dim solutionEnp(51) As String
        Dim solutionPresent(51) As String
        Dim solutionAvenir(51) As String

        enonces(0) = "Je (être) malade"
        enonces(1) = "Tu (être) mon oncle?"
        enonces(2) = "Il (être) au marché"
        enonces(3) = "Nous (être) à la maison"
        enonces(4) = "Vous (être) partis"
        enonces(5) = "Ils (être) contents"
        enonces(6) = "Je (être) élève"
        enonces(7) = "Tu (être) intelligent"
        enonces(8) = "Vous (être) braves"
        enonces(9) = "Nous (être) arrivés"
        enonces(10) = "Ils (être) fiers"
        enonces(11) = "Je (être)"
        enonces(12) = "Tu (être)"
        enonces(13) = "Il (être)"
        enonces(14) = "Nous (être)"
        enonces(15) = "Vous (être)"
        enonces(16) = "Ils (être)"
        enonces(17) = "Je (être) OUSMANE"
        enonces(18) = "Tu (être) NGONO"
        enonces(19) = "Il (être) KAMENI"
        enonces(20) = "Nous (être) LOWE"
        enonces(21) = "Vous (être) ETEME"
        enonces(22) = "Ils (être) ATANGANA"
        enonces(23) = "Je (être) Camerounais"
        enonces(24) = "Tu (être) Camerounais"
        enonces(25) = "Il (être) Camerounais"
        enonces(26) = "Nous (être) Camerounais"
        enonces(27) = "Vous (être) Camerounais"
        enonces(28) = "Ils (être) Camerounais"
        enonces(29) = "Je (être) Africain"
        enonces(30) = "Tu (être) Africain"
        enonces(31) = "Il (être) Africain"
        enonces(32) = "Nous (être) Africains"
        enonces(33) = "Vous (être) Africains"
        enonces(34) = "Ils (être) Africains"
        enonces(35) = "Je (être) un bon citoyen"
        enonces(36) = "Tu (être) un bon citoyen"
        enonces(37) = "Il (être) un bon citoyen"
        enonces(38) = "Nous (être) de bons citoyens"
        enonces(39) = "Vous (être) de bons citoyens"
        enonces(40) = "Ils (être) de bons citoyens"
        enonces(41) = "Je (être) un enfant respectueux"
        enonces(42) = "Tu (être) un enfant respectueux"
        enonces(43) = "Il (être) un enfant respectueux"
        enonces(44) = "Nous (être) des enfants respectueux"
        enonces(45) = "Vous (être) des enfants respectueux"
        enonces(46) = "Ils (être) des enfants respectueux"
        enonces(47) = "Je (être) un élève poli"
        enonces(48) = "Tu (être) un élève poli"
        enonces(49) = "Il (être) un élève poli"
        enonces(50) = "Nous (être) des élèves polis"


        solutionPresent(0) = "Je suis malade"
        solutionPresent(1) = "Tu es mon oncle?"
        solutionPresent(2) = "Il est au marché"
        solutionPresent(3) = "Nous sommes à la maison"
        solutionPresent(4) = "Vous êtes partis"
        solutionPresent(5) = "Ils sont contents"
        solutionPresent(6) = "Je suis élève"
        solutionPresent(7) = "Tu es intelligent"
        solutionPresent(8) = "Vous êtes braves"
        solutionPresent(9) = "Nous sommes arrivés"
        solutionPresent(10) = "Ils sont fiers"
        solutionPresent(11) = "Je suis"
        solutionPresent(12) = "Tu es"
        solutionPresent(13) = "Il est"
        solutionPresent(14) = "Nous sommes"
        solutionPresent(15) = "Vous êtes"
        solutionPresent(16) = "Ils sont"
        solutionPresent(17) = "Je suis OUSMANE"
        solutionPresent(18) = "Tu es NGONO"
        solutionPresent(19) = "Il est KAMENI"
        solutionPresent(20) = "Nous sommes LOWE"
        solutionPresent(21) = "Vous êtes ETEME"
        solutionPresent(22) = "Ils sont ATANGANA"
        solutionPresent(23) = "Je suis Camerounais"
        solutionPresent(24) = "Tu es Camerounais"
        solutionPresent(25) = "Il est Camerounais"
        solutionPresent(26) = "Nous sommes Camerounais"
        solutionPresent(27) = "Vous êtes Camerounais"
        solutionPresent(28) = "Ils sont Camerounais"
        solutionPresent(29) = "Je suis Africain"
        solutionPresent(30) = "Tu es Africain"
        solutionPresent(31) = "Il est Africain"
        solutionPresent(32) = "Nous sommes Africains"
        solutionPresent(33) = "Vous êtes Africains"
        solutionPresent(34) = "Ils sont Africains"
        solutionPresent(35) = "Je suis un bon citoyen"
        solutionPresent(36) = "Tu es un bon citoyen"
        solutionPresent(37) = "Il est un bon citoyen"
        solutionPresent(38) = "Nous sommes de bons citoyens"
        solutionPresent(39) = "Vous êtes de bons citoyens"
        solutionPresent(40) = "Ils sont de bons citoyens"
        solutionPresent(41) = "Je suis un enfant respectueux"
        solutionPresent(42) = "Tu es un enfant respectueux"
        solutionPresent(43) = "Il est un enfant respectueux"
        solutionPresent(44) = "Nous sommes des enfants respectueux"
        solutionPresent(45) = "Vous êtes des enfants respectueux"
        solutionPresent(46) = "Ils sont des enfants respectueux"
        solutionPresent(47) = "Je suis un élève poli"
        solutionPresent(48) = "Tu es un élève poli"
        solutionPresent(49) = "Il est un élève poli"
        solutionPresent(50) = "Nous sommes des élèves polis"


        solutionEnp(0) = "Je (être) malade"
        solutionEnp(1) = "Tu (être) mon oncle?"
        solutionEnp(2) = "Il (être) au marché"
        solutionEnp(3) = "Nous (être) à la maison"
        solutionEnp(4) = "Vous (être) partis"
        solutionEnp(5) = "Ils (être) contents"
        solutionEnp(6) = "Je (être) élève"
        solutionEnp(7) = "Tu (être) intelligent"
        solutionEnp(8) = "Vous (être) braves"
        solutionEnp(9) = "Nous (être) arrivés"
        solutionEnp(10) = "Ils (être) fiers"
        solutionEnp(11) = "Je (être)"
        solutionEnp(12) = "Tu (être)"
        solutionEnp(13) = "Il (être)"
        solutionEnp(14) = "Nous (être)"
        solutionEnp(15) = "Vous (être)"
        solutionEnp(16) = "Ils (être)"
        solutionEnp(17) = "Je (être) OUSMANE"
        solutionEnp(18) = "Tu (être) NGONO"
        solutionEnp(19) = "Il (être) KAMENI"
        solutionEnp(20) = "Nous (être) LOWE"
        solutionEnp(21) = "Vous (être) ETEME"
        solutionEnp(22) = "Ils (être) ATANGANA"
        solutionEnp(23) = "Je (être) Camerounais"
        solutionEnp(24) = "Tu (être) Camerounais"
        solutionEnp(25) = "Il (être) Camerounais"
        solutionEnp(26) = "Nous (être) Camerounais"
        solutionEnp(27) = "Vous (être) Camerounais"
        solutionEnp(28) = "Ils (être) Camerounais"
        solutionEnp(29) = "Je (être) Africain"
        solutionEnp(30) = "Tu (être) Africain"
        solutionEnp(31) = "Il (être) Africain"
        solutionEnp(32) = "Nous (être) Africains"
        solutionEnp(33) = "Vous (être) Africains"
        solutionEnp(34) = "Ils (être) Africains"
        solutionEnp(35) = "Je (être) un bon citoyen"
        solutionEnp(36) = "Tu (être) un bon citoyen"
        solutionEnp(37) = "Il (être) un bon citoyen"
        solutionEnp(38) = "Nous (être) de bons citoyens"
        solutionEnp(39) = "Vous (être) de bons citoyens"
        solutionEnp(40) = "Ils (être) de bons citoyens"
        solutionEnp(41) = "Je (être) un enfant respectueux"
        solutionEnp(42) = "Tu (être) un enfant respectueux"
        solutionEnp(43) = "Il (être) un enfant respectueux"
        solutionEnp(44) = "Nous (être) des enfants respectueux"
        solutionEnp(45) = "Vous (être) des enfants respectueux"
        solutionEnp(46) = "Ils (être) des enfants respectueux"
        solutionEnp(47) = "Je (être) un élève poli"
        solutionEnp(48) = "Tu (être) un élève poli"
        solutionEnp(49) = "Il (être) un élève poli"
        solutionEnp(50) = "Nous (être) des élèves polis"

        solutionAvenir(0) = "Je serai malade"
        solutionAvenir(1) = "Tu seras mon oncle?"
        solutionAvenir(2) = "Il sera au marché"
        solutionAvenir(3) = "Nous serons à la maison"
        solutionAvenir(4) = "Vous serez partis"
        solutionAvenir(5) = "Ils seront contents"
        solutionAvenir(6) = "Je serai élève"
        solutionAvenir(7) = "Tu seras intelligent"
        solutionAvenir(8) = "Vous serez braves"
        solutionAvenir(9) = "Nous serons arrivés"
        solutionAvenir(10) = "Ils seront fiers"
        solutionAvenir(11) = "Je serai"
        solutionAvenir(12) = "Tu seras"
        solutionAvenir(13) = "Il sera"
        solutionAvenir(14) = "Nous serons"
        solutionAvenir(15) = "Vous serez"
        solutionAvenir(16) = "Ils seront"
        solutionAvenir(17) = "Je serai OUSMANE"
        solutionAvenir(18) = "Tu seras NGONO"
        solutionAvenir(19) = "Il sera KAMENI"
        solutionAvenir(20) = "Nous serons LOWE"
        solutionAvenir(21) = "Vous serez ETEME"
        solutionAvenir(22) = "Ils seront ATANGANA"
        solutionAvenir(23) = "Je serai Camerounais"
        solutionAvenir(24) = "Tu seras Camerounais"
        solutionAvenir(25) = "Il sera Camerounais"
        solutionAvenir(26) = "Nous serons Camerounais"
        solutionAvenir(27) = "Vous serez Camerounais"
        solutionAvenir(28) = "Ils seront Camerounais"
        solutionAvenir(29) = "Je serai Africain"
        solutionAvenir(30) = "Tu seras Africain"
        solutionAvenir(31) = "Il sera Africain"
        solutionAvenir(32) = "Nous serons Africains"
        solutionAvenir(33) = "Vous serez Africains"
        solutionAvenir(34) = "Ils seront Africains"
        solutionAvenir(35) = "Je serai un bon citoyen"
        solutionAvenir(36) = "Tu seras un bon citoyen"
        solutionAvenir(37) = "Il sera un bon citoyen"
        solutionAvenir(38) = "Nous serons de bons citoyens"
        solutionAvenir(39) = "Vous serez de bons citoyens"
        solutionAvenir(40) = "Ils seront de bons citoyens"
        solutionAvenir(41) = "Je serai un enfant respectueux"
        solutionAvenir(42) = "Tu seras un enfant respectueux"
        solutionAvenir(43) = "Il sera un enfant respectueux"
        solutionAvenir(44) = "Nous serons des enfants respectueux"
        solutionAvenir(45) = "Vous serez des enfants respectueux"
        solutionAvenir(46) = "Ils seront des enfants respectueux"
        solutionAvenir(47) = "Je serai un élève poli"
        solutionAvenir(48) = "Tu seras un élève poli"
        solutionAvenir(49) = "Il sera un élève poli"
        solutionAvenir(50) = "Nous serons des élèves polis"


        ' The draw is the same as in TypeEtre_SelectedIndexChanged: an index from 0 to 50,
        ' reseeded from the system timer on each click.
        Randomize()
        Dim hasard As Integer = Int((50 - 0 + 1) * Rnd() + 0)

        ' With "Choix" still selected, the click starts nothing, so the player must pick a tense
        ' first.
        If TypeEtre.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False
            ' Restarts the countdown for the new sentence even if the previous round ended by a
            ' verdict or by time-up. Starting a timer that is already running leaves it running.
            Timer1.Start()
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
            ' Replaces the prompt with a fresh draw. Two clicks in a row can draw the same index,
            ' since nothing excludes the previous one.
            Enonce.Text = enonces(hasard)
            ' The answer must be written with the prompt in the same handler, because
            ' BtnReponse_Click relies on TamponSolution matching whatever Enonce shows.
            TamponSolution.Text = solutionPresent(hasard)

        ElseIf TypeEtre.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TamponSolution.Visible = False
            Timer1.Start()
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
            ' The future-tense prompt again comes from solutionEnp, which holds the same strings
            ' as enonces.
            Enonce.Text = solutionEnp(hasard)
            ' TamponSolution now holds the future simple answer that BtnReponse_Click will compare
            ' against.
            TamponSolution.Text = solutionAvenir(hasard)

        End If

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 tick while a round is open. It counts Chrono down by one and ends the
    ''' round when the count reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decreased and written back as text. For example,
        ' "120" becomes "119", and 120 ticks later it becomes "0".
        Chrono.Text -= 1
        ' The text is compared as a number, so "0" matches and the timer stops. Solution is closed
        ' here; a later click on BtnReponse still shows the answer but keeps this message.
        If Chrono.Text = 0 Then
            ' Stops the count at zero so it never goes below it. BtnReponse_Click relies on Chrono
            ' being exactly zero to tell a timed-out round apart.
            Timer1.Stop()
            ' Shows the failure picture with the time-up message instead of TexteRater. This lets
            ' the player tell a round that ran out of time from a wrong answer.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Solution.Enabled = False
        End If
    End Sub

End Class
