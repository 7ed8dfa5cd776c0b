''' <summary>
''' A timed square-root drill with four lessons. Picking a lesson in choix, or pressing
''' BtnOperation, draws random whole numbers from 0 to 49 and fills the display labels. It then
''' writes the expected answer as text into the hidden Tampon1, plus Tampon2 for lesson 4, and
''' restarts Timer1 with Chrono at 180. BtnReponse compares the typed Reponse (and Reponse2) text
''' with those keys, reveals the expected answer, stops the timer and shows the found or missed
''' pair. Timer1_Tick counts Chrono down and, at zero, shows the missed image with TempsFini and
''' locks the inputs.
''' </summary>
Public Class C1RacineCarre
    
    ''' <summary>
    ''' Puts the form in its idle state before any lesson is chosen. Result markers and answer keys
    ''' are hidden, both buttons and both masks are visible, the text fields are emptied, and the
    ''' lesson list is filled with a placeholder at index 0.
    ''' </summary>
    Private Sub C1RacineCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown only starts once a lesson is picked: Timer1 is off until then. Chrono
        ' itself stays hidden until a lesson branch shows it.
        Chrono.Text = "180"

        ' The found and missed markers stay off until BtnReponse or Timer1_Tick turns one set on,
        ' so a fresh form shows no verdict.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False

        ' Tampon1 and Tampon2 hold the expected answers as text and stay hidden. No line in this
        ' class makes them visible, so they work as private storage shared between the generating
        ' handlers and BtnReponse.
        Tampon1.Visible = False
        Tampon2.Visible = False

        ' Each lesson branch hides masquer and BtnReponse hides Masquer2. Their visibility follows
        ' how far the user has got, so both start shown.
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        masquer.Visible = True
        Masquer2.Visible = True


        ' signe11 and Chrono stay hidden until a lesson branch shows them, so the idle form has no
        ' operator and no countdown.
        signe11.Visible = False
        Chrono.Visible = False

        ' Empty keys and inputs here mean nothing from a designer default can be mistaken for an
        ' answer.
        Tampon1.Text = ""


        Reponse.Text = ""
        ReponseOk5.Text = ""
        Tampon2.Text = ""


        NbrEntier1.Text = ""
        NbrEntier2.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        ' The order of these items fixes the index that every handler tests. 0 is the placeholder
        ' and 1 to 4 are lessons 1 to 4, so inserting an item would shift every branch in
        ' choix_SelectedIndexChanged, BtnOperation_Click and BtnReponse_Click.
        Dim ChoixTexte As String = "Choix"

        Dim Lecon1 As String = "Racine Carrée : leçon 1"
        Dim Lecon2 As String = "Racine Carrée : leçon 2"
        Dim Lecon3 As String = "Racine Carrée : leçon 3"
        Dim Lecon4 As String = "Racine Carrée : leçon 4"

        ' Items are appended without clearing, so the list holds exactly these five entries only
        ' if Load runs once.
        choix.Items.AddRange(New Object() {ChoixTexte, Lecon1, Lecon2, Lecon3, Lecon4})

        ' Moving from no selection to index 0 raises SelectedIndexChanged. No branch handles index
        ' 0, so no numbers are drawn and Timer1 stays stopped.
        choix.SelectedIndex = 0



    End Sub

    ''' <summary>
    ''' Builds a new exercise for the lesson just selected. Each branch resets control visibility,
    ''' clears the inputs and labels, draws random integers, fills the display and stores the
    ''' expected answer text in Tampon1 (and Tampon2 for lesson 4). All locals are created fresh on
    ''' each call, so the iSigne and Rand variables start at 0 every time.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged

        ' Each Signe array has slots 0 to 2. The fill lines below use index expressions built on
        ' iSigne values that are still 0 at that point, so they only ever write slots 0 and 1.
        Dim Signe1(2) As String
        Dim Signe2(2) As String
        Dim Signe3(2) As String
        Dim Signe4(2) As String
        Dim iSigne1 As Integer
        Dim iSigne2 As Integer
        Dim iSigne3 As Integer
        Dim iSigne4 As Integer
        Dim NbrLettres(3) As String
        Dim iNbrLettres As Integer


        Dim Rand1 As Integer
        Dim Rand2 As Integer
        Dim Rand3 As Integer
        Dim Rand4 As Integer

        Dim ActionOperation1 As String
        Dim ActionOperation2 As String
        Dim ActionOperation3 As String
        Dim ActionOperation4 As String


        Dim ActionOperation11 As String
        Dim ActionOperation22 As String
        Dim ActionOperation33 As String
        Dim ActionOperation44 As String

        ' Lesson 1 shows one perfect square and asks for its root.
        If choix.SelectedIndex = 1 Then
            ' Starting the timer and resetting Chrono to 180 gives each new exercise a full
            ' countdown, even when a previous one was still running.
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ' signe11 and ReponseOk1 frame the square, and ReponseOk5 is the label where
            ' BtnReponse reveals this lesson's answer.
            signe11.Visible = True
            ReponseOk5.Visible = True
            ReponseOk1.Visible = True


            ' Lesson 1 uses a single number, so the second and third number boxes and every other
            ' step label from lessons 2 to 4 are hidden.
            NbrEntier2.Visible = False
            NbrEntier3.Visible = False


            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False
            Signe9.Visible = False

            Racine2.Visible = False
            Racine3.Visible = False

            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False
            ReponseOk12.Visible = False
            Reponse2.Visible = False
            ReponseOk13.Visible = False

            ' Chrono is shown only once a lesson is active, matching the Start call above.
            Chrono.Visible = True

            ' Clearing the input and the reveal label before drawing keeps the previous answer
            ' from being compared against the new key.
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            ' Randomize without an argument seeds Rnd from the system timer, so each exercise gets
            ' a different sequence.
            Randomize()
            ' With iSigne1 still 0, this writes "-" into Signe1(0) and "+" into Signe1(1). Index 0
            ' therefore means minus and index 1 means plus.
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(50 * Rnd()) yields a whole number from 0 to
            ' 49. For example, Rnd 0.137 gives 6.85, and Int makes it 6.
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((5 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            ' TAMPON REPONSE
            NbrEntier1.Text = (Rand1 * Rand1)
            ' NbrEntier1 above receives Rand1 squared through implicit integer-to-text conversion,
            ' and ReponseOk11 echoes it. For example, Rand1 = 7 displays 49.
            ReponseOk11.Text = NbrEntier1.Text
            ' The key stored in Tampon1 just below is Rand1 itself, so for 49 the user must type
            ' exactly 7. A Rand1 of 0 gives square 0 and key "0".
            signe11.Text = "="

            '1ere cas
            Tampon1.Text = Rand1

        End If

        ' Lesson 2 shows two perfect squares and asks for their roots added or subtracted, with a
        ' randomly drawn sign.
        If choix.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            signe11.Visible = True

            signe44.Visible = True
            signe22.Visible = True
            NbrEntier2.Visible = True
            ReponseOk5.Visible = True

            ' ReponseOk12 is this lesson's reveal label, and Signe9 carries the "=" before it.
            ReponseOk12.Visible = True
            Signe9.Visible = True

            Reponse2.Visible = False


            NbrEntier3.Visible = False

            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False

            ' Racine2 is shown for lessons 2 and 3 and hidden in lessons 1 and 4.
            Racine2.Visible = True
            Racine3.Visible = False

            ReponseOk1.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False

            ReponseOk13.Visible = False

            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((50 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)
            ' iSigne1 becomes 0 or 1 only after Signe1 is filled, and that order matters. If it
            ' were drawn first with value 1, the fill would write "-" to slot 1 and "+" to slot 2,
            ' and Signe1(1) would then always read "-".
            iSigne1 = Int((2 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            ' TAMPON REPONSE
            NbrEntier1.Text = (Rand1 * Rand1)
            ' NbrEntier1 and NbrEntier2 show the two squares, while ReponseOk11 and ReponseOk5
            ' hold their roots. For Rand1 = 6 and Rand2 = 9, the boxes read 36 and 81.
            NbrEntier2.Text = (Rand2 * Rand2)
            ReponseOk11.Text = Rand1
            ReponseOk5.Text = Rand2

            Signe9.Text = "="
            ' Both operator labels show the drawn sign, so the display and the key below use the
            ' same operation.
            signe44.Text = Signe1(iSigne1)
            signe11.Text = signe44.Text

            '2eme cas
            If Signe1(iSigne1) = "-" Then
                ' With "-", the key can be negative. For 6 and 9 it stores "-3", and the typed
                ' answer must match that text, minus sign included.
                Tampon1.Text = (Rand1 - Rand2)
            Else
                ' With "+", the key is the sum, for example 6 + 9 stored as "15". The largest
                ' possible value is 49 + 49 = 98.
                Tampon1.Text = (Rand1 + Rand2)

            End If

        End If

        ' Lesson 3 multiplies two numbers. When the product is a perfect square, the expected
        ' answer becomes its root; otherwise it stays the product.
        If choix.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ReponseOk1.Visible = True
            ' The step labels ReponseOk2, ReponseOk22, ReponseOk3 and ReponseOk33 are shown, and
            ' ReponseOk33 is the one BtnReponse fills with the key.
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            signe11.Visible = True
            signe44.Visible = True
            signe22.Visible = True
            NbrEntier2.Visible = True


            Reponse2.Visible = False


            NbrEntier3.Visible = False

            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False

            Racine2.Visible = True
            Racine3.Visible = False


            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False

            ' Lesson 3 has no second root, so ReponseOk5, the reveal label for lessons 1 and 2, is
            ' hidden.
            ReponseOk5.Visible = False


            ReponseOk12.Visible = False

            ReponseOk13.Visible = False
            ' Signe9 is hidden here, and signe33 appears only when the product turns out to be a
            ' square.
            Signe9.Visible = False
            Chrono.Visible = True


            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((50 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)

            iSigne1 = Int((2 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            'TAMPON REPONSE
            NbrEntier1.Text = Rand1
            ' Unlike lesson 2, the boxes show the raw factors, not squares, and the step labels
            ' repeat them.
            NbrEntier2.Text = Rand2
            ReponseOk11.Text = Rand1
            ReponseOk22.Text = Rand2
            Signe9.Text = "="
            ' Both operator labels read "x" whatever iSigne1 drew, so the random sign has no
            ' effect on this lesson's display or key.
            signe44.Text = "x"
            signe11.Text = "x"

            'VERIFIE LA RACINE
            Tampon1.Text = Rand1 * Rand2

            ' Val reads the product back as a Double, and a root equal to its rounded value marks
            ' a perfect square. For 8 × 2 = 16 the difference is 4 − 4 = 0; for 3 × 5 = 15 it is
            ' about 3.873 − 4, which is not 0. Products stay at or below 49 × 49 = 2401, where
            ' square roots of perfect squares come out as exact integers. A zero factor gives 0,
            ' which counts as a square.
            If Math.Sqrt(Val(Tampon1.Text)) - Math.Round(Math.Sqrt(Val(Tampon1.Text))) = 0 Then
                ' For a square, the root is shown at once in ReponseOk13 with signe33 and also
                ' replaces the key, so 16 becomes "4".
                ReponseOk13.Text = Math.Sqrt(Val(Tampon1.Text))
                ReponseOk13.Visible = True
                signe33.Visible = True
                Tampon1.Text = Math.Sqrt(Val(Tampon1.Text))
            Else
                ' For a non-square, ReponseOk13 and signe33 stay hidden from the reset above, and
                ' the key remains the product, for example "15".
                ReponseOk44.Visible = False
                Tampon1.Text = Rand1 * Rand2
            End If

        End If

        ' Lesson 4 asks for two answers: the product of the factors in Reponse and the second
        ' factor in Reponse2.
        If choix.SelectedIndex = 4 Then
            Timer1.Start()
            ' Lesson 4 is the only lesson that reads Reponse2, so only this branch re-enables it
            ' after Timer1_Tick has disabled it.
            Reponse2.Enabled = True
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True

            signe11.Visible = True
            ReponseOk1.Visible = True
            Racine1.Visible = True
            Racine3.Visible = True
            NbrEntier1.Visible = True
            NbrEntier3.Visible = True
            ReponseOk1.Visible = True
            ReponseOk11.Visible = True

            ReponseOk6.Visible = True
            ReponseOk66.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk7.Visible = True
            ReponseOk77.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            ReponseOk8.Visible = True
            ReponseOk88.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True
            ReponseOk9.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            signe6.Visible = True
            signe7.Visible = True
            signe8.Visible = True
            ' Reponse2 becomes visible for the second answer; the other lessons hide it.
            Reponse2.Visible = True

            NbrEntier2.Visible = False

            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False
            signe5.Visible = False
            Signe9.Visible = False
            ' signe11 was made visible earlier in this branch, but this later line decides, so it
            ' ends hidden in lesson 4.
            signe11.Visible = False
            Racine2.Visible = False

            ReponseOk10.Visible = False


            ReponseOk12.Visible = False

            ReponseOk5.Visible = False

            ReponseOk13.Visible = False

            Chrono.Visible = True


            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((50 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            'TAMPON REPONSE
            NbrEntier1.Text = Rand1
            ' NbrEntier3 shows the second factor, and NbrEntier2 stays hidden for this lesson.
            NbrEntier3.Text = Rand2
            ReponseOk11.Text = Rand1
            ReponseOk66.Text = Rand2
            ReponseOk22.Text = Rand2
            ReponseOk77.Text = Rand2
            ' ReponseOk33 shows the factors as text, for example "5 x 3".
            ReponseOk33.Text = Rand1.ToString & " x " & Rand2.ToString
            ' With 5 and 3, ReponseOk88 shows 9 (Rand2 squared), ReponseOk44 shows 15 and
            ' ReponseOk9 shows 3. BtnReponse later writes the same key values into ReponseOk44 and
            ' ReponseOk9.
            ReponseOk88.Text = (Rand2 * Rand2)
            ReponseOk44.Text = (Rand1 * Rand2)
            ReponseOk9.Text = Rand2

            ' Two keys are stored. With 5 and 3, Reponse must read "15" and Reponse2 must read "3"
            ' for the answer to count as found.
            Tampon1.Text = Rand1 * Rand2
            Tampon2.Text = Rand2

        End If

    End Sub

    

    ''' <summary>
    ''' Checks the typed answer against the key of the current lesson. Hiding Masquer2 and disabling
    ''' Reponse allows one attempt per exercise, until a new choice or BtnOperation re-enables the
    ''' field. Answers are compared as text, so "07" or " 7" does not match the key "7".
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Masquer2.Visible = False
        Reponse.Enabled = False

        If choix.SelectedIndex = 1 Then

            ' The expected answer is revealed in ReponseOk5 before the comparison, so the user
            ' sees it whichever way the check goes.
            ReponseOk5.Text = Tampon1.Text

            ' This test and the next one are exact opposites, so exactly one of the found and
            ' missed pairs is shown, and the timer stops in both cases.
            If Reponse.Text = Tampon1.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If

            ' An empty Reponse never equals a filled key, so submitting nothing lands here.
            If Reponse.Text <> Tampon1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' Lesson 2 reveals its key in ReponseOk12. The key may be negative, for example "-3".
        If choix.SelectedIndex = 2 Then

            ReponseOk12.Text = Tampon1.Text

            If Reponse.Text = Tampon1.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If

            If Reponse.Text <> Tampon1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' Lesson 3 reveals its key in ReponseOk33. The key is either the root, such as "4", or the
        ' product, such as "15".
        If choix.SelectedIndex = 3 Then

            ReponseOk33.Text = Tampon1.Text

            If Reponse.Text = Tampon1.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If

            If Reponse.Text <> Tampon1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If


        End If


        ' Lesson 4 reveals both keys, the product in ReponseOk44 and the second factor in
        ' ReponseOk9.
        If choix.SelectedIndex = 4 Then

            ReponseOk44.Text = Tampon1.Text
            ReponseOk9.Text = Tampon2.Text

            ' And requires both fields to match, while the Or test below sends any single mismatch
            ' to the missed state. With keys 15 and 3, typing 15 and 4 counts as missed. Both
            ' operators evaluate both sides, which only costs two text comparisons.
            If Reponse.Text = Tampon1.Text And Reponse2.Text = Tampon2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If

            If Reponse.Text <> Tampon1.Text Or Reponse2.Text <> Tampon2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If


    End Sub

    ''' <summary>
    ''' Draws a new exercise in the lesson already selected, repeating choix_SelectedIndexChanged
    ''' branch for branch. The two handlers have to change together; otherwise the button and the
    ''' list would produce different numbers or keys for the same lesson. With the placeholder
    ''' selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim Signe1(2) As String
        Dim Signe2(2) As String
        Dim Signe3(2) As String
        Dim Signe4(2) As String
        Dim iSigne1 As Integer
        Dim iSigne2 As Integer
        Dim iSigne3 As Integer
        Dim iSigne4 As Integer
        Dim NbrLettres(3) As String
        Dim iNbrLettres As Integer


        Dim Rand1 As Integer
        Dim Rand2 As Integer
        Dim Rand3 As Integer
        Dim Rand4 As Integer

        Dim ActionOperation1 As String
        Dim ActionOperation2 As String
        Dim ActionOperation3 As String
        Dim ActionOperation4 As String


        Dim ActionOperation11 As String
        Dim ActionOperation22 As String
        Dim ActionOperation33 As String
        Dim ActionOperation44 As String

        ' A new lesson 1 exercise resets Chrono to 180 and restarts Timer1, so the button also
        ' gives a fresh countdown.
        If choix.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            signe11.Visible = True
            ReponseOk5.Visible = True
            ReponseOk1.Visible = True


            NbrEntier2.Visible = False
            NbrEntier3.Visible = False


            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False
            Signe9.Visible = False

            Racine2.Visible = False
            Racine3.Visible = False

            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False
            ReponseOk12.Visible = False
            Reponse2.Visible = False
            ReponseOk13.Visible = False

            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            ' As in the selection handler, iSigne1 is 0 here, so slot 0 gets "-" and slot 1 gets
            ' "+".
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            ' Rand1 is from 0 to 49 and determines both the square shown and the key.
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((5 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            ' TAMPON REPONSE
            NbrEntier1.Text = (Rand1 * Rand1)
            ReponseOk11.Text = NbrEntier1.Text
            ' For Rand1 = 12, the display reads 144 and the key written to Tampon1 below is "12".
            signe11.Text = "="

            '1ere cas
            Tampon1.Text = Rand1

        End If

        ' Lesson 2 again has two squares and a random sign, with the key being the roots combined
        ' by that sign.
        If choix.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            signe11.Visible = True

            signe44.Visible = True
            signe22.Visible = True
            NbrEntier2.Visible = True
            ReponseOk5.Visible = True

            ReponseOk12.Visible = True
            Signe9.Visible = True

            Reponse2.Visible = False


            NbrEntier3.Visible = False

            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False

            Racine2.Visible = True
            Racine3.Visible = False

            ReponseOk1.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False

            ReponseOk13.Visible = False

            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((50 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)
            ' Drawing the sign index after the fill keeps index 0 as "-" and index 1 as "+", so
            ' both signs can occur.
            iSigne1 = Int((2 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            ' TAMPON REPONSE
            NbrEntier1.Text = (Rand1 * Rand1)
            NbrEntier2.Text = (Rand2 * Rand2)
            ReponseOk11.Text = Rand1
            ReponseOk5.Text = Rand2

            Signe9.Text = "="
            signe44.Text = Signe1(iSigne1)
            signe11.Text = signe44.Text

            '2eme cas
            If Signe1(iSigne1) = "-" Then
                ' A minus result can go as low as 0 − 49 = -49, and the user has to type the sign.
                Tampon1.Text = (Rand1 - Rand2)
            Else
                ' A plus result ranges from 0 to 98.
                Tampon1.Text = (Rand1 + Rand2)

            End If

        End If

        ' Lesson 3 again multiplies two factors and reduces the key to the root when the product
        ' is a perfect square.
        If choix.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ReponseOk1.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            signe11.Visible = True
            signe44.Visible = True
            signe22.Visible = True
            NbrEntier2.Visible = True


            Reponse2.Visible = False


            NbrEntier3.Visible = False

            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False

            Racine2.Visible = True
            Racine3.Visible = False


            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False

            ReponseOk5.Visible = False


            ReponseOk12.Visible = False

            ReponseOk13.Visible = False
            Signe9.Visible = False
            Chrono.Visible = True


            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((50 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)

            iSigne1 = Int((2 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            'TAMPON REPONSE
            NbrEntier1.Text = Rand1
            NbrEntier2.Text = Rand2
            ReponseOk11.Text = Rand1
            ReponseOk22.Text = Rand2
            Signe9.Text = "="
            signe44.Text = "x"
            signe11.Text = "x"

            'VERIFIE LA RACINE
            Tampon1.Text = Rand1 * Rand2

            ' Same square test as in the selection handler. For example, 9 × 4 = 36 gives root 6,
            ' so the key becomes "6" and ReponseOk13 shows 6.
            If Math.Sqrt(Val(Tampon1.Text)) - Math.Round(Math.Sqrt(Val(Tampon1.Text))) = 0 Then
                ReponseOk13.Text = Math.Sqrt(Val(Tampon1.Text))
                ReponseOk13.Visible = True
                signe33.Visible = True
                Tampon1.Text = Math.Sqrt(Val(Tampon1.Text))
            Else
                ' For a non-square such as 7 × 5, the key stays "35".
                ReponseOk44.Visible = False
                Tampon1.Text = Rand1 * Rand2
            End If

        End If

        ' Lesson 4 again asks for the product in Reponse and the second factor in Reponse2.
        If choix.SelectedIndex = 4 Then
            Timer1.Start()
            ' Re-enabling Reponse2 matters after a timeout, because Timer1_Tick leaves it
            ' disabled.
            Reponse2.Enabled = True
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True

            signe11.Visible = True
            ReponseOk1.Visible = True
            Racine1.Visible = True
            Racine3.Visible = True
            NbrEntier1.Visible = True
            NbrEntier3.Visible = True
            ReponseOk1.Visible = True
            ReponseOk11.Visible = True

            ReponseOk6.Visible = True
            ReponseOk66.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk7.Visible = True
            ReponseOk77.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            ReponseOk8.Visible = True
            ReponseOk88.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True
            ReponseOk9.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            signe6.Visible = True
            signe7.Visible = True
            signe8.Visible = True
            Reponse2.Visible = True

            NbrEntier2.Visible = False

            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False
            signe5.Visible = False
            Signe9.Visible = False
            signe11.Visible = False
            Racine2.Visible = False

            ReponseOk10.Visible = False


            ReponseOk12.Visible = False

            ReponseOk5.Visible = False

            ReponseOk13.Visible = False

            Chrono.Visible = True


            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""


            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Randomize()
            Signe1(1 + iSigne1 - 1) = "-"
            Signe1(1 + iSigne1) = "+"

            Signe2(1 + iSigne2 - 1) = "-"
            Signe2(1 + iSigne2) = "+"

            Signe3(1 + iSigne3 - 1) = "-"
            Signe3(1 + iSigne3) = "+"

            Signe4(1 + iSigne3 - 1) = "-"
            Signe4(1 + iSigne3) = "+"

            NbrLettres(1 + iNbrLettres - 1) = "P"
            NbrLettres(1 + iNbrLettres) = "Q"
            NbrLettres(1 + iNbrLettres + 1) = "F"

            'RANDOMISE
            Randomize()
            Rand1 = Int((50 * Rnd()) + 0)
            Rand2 = Int((50 * Rnd()) + 0)
            Rand3 = Int((50 * Rnd()) + 0)
            Rand4 = Int((50 * Rnd()) + 0)

            ActionOperation1 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation2 = Signe2(iSigne2) & " " & Rand2.ToString
            ActionOperation3 = Signe3(iSigne3) & " " & Rand3.ToString
            ActionOperation4 = Signe4(iSigne4) & " " & Rand4.ToString

            ActionOperation11 = Signe1(iSigne1) & Rand1.ToString
            ActionOperation22 = Signe2(iSigne2) & Rand2.ToString
            ActionOperation33 = Signe3(iSigne3) & Rand3.ToString
            ActionOperation44 = Signe4(iSigne4) & Rand4.ToString

            'TAMPON REPONSE
            NbrEntier1.Text = Rand1
            NbrEntier3.Text = Rand2
            ReponseOk11.Text = Rand1
            ReponseOk66.Text = Rand2
            ReponseOk22.Text = Rand2
            ReponseOk77.Text = Rand2
            ' The step labels spell out the working. For 4 and 6 they read "4 x 6", 36 and 24,
            ' with 6 as the second factor.
            ReponseOk33.Text = Rand1.ToString & " x " & Rand2.ToString
            ReponseOk88.Text = (Rand2 * Rand2)
            ReponseOk44.Text = (Rand1 * Rand2)
            ReponseOk9.Text = Rand2

            ' For 4 and 6, the keys are "24" for Reponse and "6" for Reponse2.
            Tampon1.Text = Rand1 * Rand2
            Tampon2.Text = Rand2

        End If
    End Sub


    ''' <summary>
    ''' Counts Chrono down by one per tick. Chrono.Text -= 1 converts the text to a number and back,
    ''' so "180" becomes "179". When it reaches 0, the timer stops, the missed image and TempsFini
    ''' appear, and the answer inputs are locked.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1

        ' The text is compared to 0 as a number. Because the timer stops here, the count never
        ' goes below 0 during one exercise.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            ' After a timeout, Reponse and Reponse2 are disabled and the reveal labels of lessons
            ' 1 to 3 are disabled. Choosing a lesson again or pressing BtnOperation re-enables
            ' Reponse, and Reponse2 in lesson 4.
            Reponse.Enabled = False

            ReponseOk5.Enabled = False
            ReponseOk12.Enabled = False
            ReponseOk33.Enabled = False
            Reponse2.Enabled = False

        End If

    End Sub

End Class
