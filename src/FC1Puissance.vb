''' <summary>
''' Drills powers of integers in three lessons picked from choix: evaluate one power, combine two
''' powers of one base by adding exponents, or combine them by subtracting exponents.
''' choix_SelectedIndexChanged and BtnOperation_Click hold near-identical code for each lesson. That
''' code draws random numbers, sets which controls are visible and stores the expected answers as
''' text in the Tampon labels. BtnReponse_Click compares the typed answers with those labels, so it
''' depends on an earlier generation for the same SelectedIndex. Timer1_Tick counts Chrono down from
''' 180 and ends the attempt at zero.
''' </summary>
Public Class FC1Puissance
    ''' <summary>
    ''' Puts the form in its idle state before any lesson is chosen: no outcome image or message is
    ''' shown, the answer labels and the extra exponent rows of lessons 2 and 3 are hidden, and both
    ''' buttons and both masquer panels are visible.
    ''' </summary>
    Private Sub FC1Puissance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        masquer.Visible = True
        Masquer2.Visible = True
        NbreEntier3.Visible = False
        NbreEntier4.Visible = False
        NbreEntier5.Visible = False
        NbreEntier6.Visible = False
        Puissance3.Visible = False
        Puissance4.Visible = False
        Puissance5.Visible = False
        Puissance6.Visible = False
        Reponse2.Visible = False
        ReponseOk2.Visible = False
        ReponseOk22.Visible = False
        ReponseOk3.Visible = False
        ReponseOk33.Visible = False
        Equal2.Visible = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        x1.Visible = False
        x2.Visible = False
        Equal3.Visible = False
        Equal4.Visible = False
        Chrono.Visible = True

        ' Tampon1 carries the worked solution from generation to BtnReponse_Click, so it starts
        ' empty rather than holding designer text.
        Tampon1.Text = ""
        NbreEntier.Text = ""
        Dim Choice As String = "Choice"
        Dim Purissance1 As String = "Power lesson 1"
        Dim Purissance2 As String = "Power lesson 2"
        Dim Purissance3 As String = "Power lesson 3"
        ' The item order fixes the SelectedIndex values tested in all three handlers: 0 is the
        ' placeholder, and 1, 2 and 3 select the lessons. Inserting or reordering items would
        ' shift every branch.
        choix.Items.AddRange(New String() {Choice, Purissance1, Purissance2, Purissance3})
        ' Setting index 0 raises SelectedIndexChanged, but that handler has no branch for 0, so no
        ' exercise is drawn and Timer1 does not start until a lesson is picked.
        choix.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Rebuilds the panel for the newly selected lesson, restarts the countdown and draws a fresh
    ''' exercise. Each branch is repeated almost line for line in BtnOperation_Click, so a change to
    ''' one lesson must be made in both places.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        If choix.SelectedIndex = 1 Then
            ' Timer1_Tick subtracts from this text, so each new exercise gets a full 180-tick
            ' budget, even if an earlier countdown had stopped partway.
            Timer1.Start()
            Chrono.Text = "180"
            ' These are locals of the branch, so nothing carries over between exercises; only the
            ' Text and Visible state of the controls links this handler to BtnReponse_Click and
            ' Timer1_Tick.
            Dim resultat2, barre1, barre2, barre3 As String
            Dim Aleatoire1, Aleatoire2, Aleatoire3, Aleatoire As Integer
            Dim Equations(2) As String
            Dim Equations1(2) As String
            Dim Equations2(2) As String
            Dim Equations3(2) As String
            Dim TabPuissance(3) As String
            Dim b, c, d, dd As Integer
            Dim aaa As Integer
            Dim resultat, resultat3, resultat4, resultat5 As String


            ' Clears the outcome of the previous attempt and re-enables the answer boxes, which
            ' BtnReponse_Click or Timer1_Tick may have disabled.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False

            ' BtnReponse_Click hides Masquer2 when an answer is submitted, so it is shown again
            ' before the new question.
            Masquer2.Visible = True
            ' Lesson 1 uses a single base and exponent row. The second-row controls and answer
            ' labels of lessons 2 and 3 are hidden so that switching from those lessons leaves
            ' nothing stale on screen.
            NbreEntier3.Visible = False
            NbreEntier4.Visible = False
            NbreEntier5.Visible = False
            NbreEntier6.Visible = False
            Puissance3.Visible = False
            Puissance4.Visible = False
            Puissance5.Visible = False
            Puissance6.Visible = False
            Reponse2.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk5.Visible = False
            ReponseOk55.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False


            NbreEntier5.Visible = False
            NbreEntier6.Visible = False
            Puissance5.Visible = False
            Puissance6.Visible = False
            x1.Visible = False
            x2.Visible = False
            Equal3.Visible = False
            Equal4.Visible = False
            Equal.Visible = True


            Chrono.Visible = True

            ' Empties the answer boxes and the solution labels that BtnReponse_Click filled, so
            ' the next check and reveal concern only this exercise.
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""

            NbreEntier.Text = ""

            Randomize()
            Equations(b + 0) = "-"
            Equations(b + 1) = "+"

            Equations1(c + 0) = "-"
            Equations1(c + 1) = "+"

            Equations2(d + 0) = "-"
            Equations2(d + 1) = "+"

            Equations3(d + 0) = "-"
            Equations3(d + 1) = "+"

            TabPuissance(aaa + 0) = "P"
            TabPuissance(aaa + 1) = "Q"
            TabPuissance(aaa + 2) = "F"

            Randomize()
            ' Rnd returns a value in [0, 1), so the base is 0 to 89 and the exponent is 0 to 4.
            ' Unlike lessons 2 and 3, a base of 0 can occur here.
            Aleatoire = Int(90 * Rnd() + 0)
            Aleatoire1 = Int(5 * Rnd() + 0)


            Aleatoire2 = Int(50 * Rnd() + 0)
            Aleatoire3 = Int(50 * Rnd() + 0)

            Dim tamponIdentique As Integer = Int(50 * Rnd() + 0)
            Dim tamponIdentique2 As Integer = Int(50 * Rnd() + 0)
            b = b + 1
            b = Int((1 - 0 + 1) * Rnd() + 0)
            c = c + 1
            c = Int((1 - 0 + 1) * Rnd() + 0)
            d = d + 1
            d = Int((1 - 0 + 1) * Rnd() + 0)
            dd = dd + 1
            dd = Int((1 - 0 + 1) * Rnd() + 0)
            aaa = aaa + 1
            aaa = Int((2 - 0 + 1) * Rnd() + 0)

            barre1 = Equations(b) & Aleatoire.ToString
            barre2 = Equations1(c) & " " & Aleatoire1.ToString
            barre3 = Equations2(d) & " " & Aleatoire2.ToString
            resultat2 = Equations3(dd) & " " & Aleatoire3.ToString
            resultat = Equations(b) & Aleatoire.ToString
            resultat3 = Equations1(c) & Aleatoire1.ToString
            resultat4 = Equations2(d) & Aleatoire2.ToString
            resultat5 = Equations3(dd) & Aleatoire3.ToString

            ' The question is shown as NbreEntier raised to Puissance; with Option Strict off the
            ' Integers are written as their decimal text.
            NbreEntier.Text = Aleatoire
            Puissance.Text = Aleatoire1

            ' A nonzero base to the power 0 gives 1, so both labels read "1" with no product to
            ' expand. A zero base is excluded here and left to the last block.
            If Aleatoire1 = 0 And Not Aleatoire = 0 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                ' Tampon1 holds the worked solution that BtnReponse_Click copies into ReponseOk.
                ' Tampon2 holds only the numeric result, which is the text the typed answer must
                ' equal.
                Tampon1.Text = (Aleatoire ^ Aleatoire1)
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 1 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                ' Example: base 7, exponent 1 gives Tampon1 "7 x 1  = 7" (two spaces before the
                ' equals sign) and Tampon2 "7".
                Tampon1.Text = Aleatoire.ToString + " x 1  = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)

            End If

            If Aleatoire1 = 2 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                ' Each branch writes the base once per unit of exponent, joined by " x ". Example:
                ' 12 squared gives "12 x 12 = 144" and Tampon2 "144".
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 3 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 4 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                ' The largest result here is 89 to the 4th, 62742241. The Double converts to plain
                ' digits with no exponent notation, so a typed answer can still match it as text.
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 5 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            ' Runs after the exponent blocks and overwrites them, so a zero base always yields "0"
            ' in both labels. Example: 0 to the 3rd first gets "0 x 0 x 0 = 0" and is then reduced
            ' to "0". For 0 to the 0th, the exponent-0 block was skipped, so this block is the
            ' only one that writes.
            If Aleatoire = 0 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = 0
                Tampon2.Text = 0
            End If
        End If
        ' Lesson 2 shows two powers of the same base. The second row (NbreEntier5/6, Puissance5/6,
        ' x1, x2, Equal3/4) and the ReponseOk4/5 answer pairs are shown, and Reponse2 takes the
        ' second answer. Lesson 3's controls are hidden.
        If choix.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            Dim resultat2, barre1, barre2, barre3 As String
            Dim Aleatoire1, Aleatoire2, Aleatoire3, Aleatoire As Integer
            Dim Equations(2) As String
            Dim Equations1(2) As String
            Dim Equations2(2) As String
            Dim Equations3(2) As String
            Dim TabPuissance(3) As String
            Dim b, c, d, dd As Integer
            Dim aaa As Integer
            Dim resultat, resultat3, resultat4, resultat5 As String
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Masquer2.Visible = True
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True

            NbreEntier3.Visible = False
            NbreEntier4.Visible = False

            Puissance3.Visible = False
            Puissance4.Visible = False

            NbreEntier5.Visible = True
            NbreEntier6.Visible = True
            Puissance5.Visible = True
            Puissance6.Visible = True
            x1.Visible = True
            x2.Visible = True
            Equal3.Visible = True
            Equal4.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True
            ReponseOk5.Visible = True
            ReponseOk55.Visible = True
            Reponse2.Visible = True

            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Equal.Visible = False
            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Only lesson 2's solution labels are cleared here; lesson 3's ReponseOk2/3 labels are
            ' hidden instead.
            ReponseOk4.Text = ""
            ReponseOk44.Text = ""
            ReponseOk5.Text = ""
            ReponseOk55.Text = ""
            ReponseOk.Text = ""

            NbreEntier.Text = ""

            Randomize()
            ' b, c, d, dd and aaa are still 0 here, so each sign table gets "-" at index 0 and "+"
            ' at index 1, with index 2 left unset. This must happen before the indexes are
            ' randomized below: otherwise an index of 1 would put "-" at 1 and "+" at 2, and a
            ' later pick of 2 would read an empty entry.
            Equations(b + 0) = "-"
            Equations(b + 1) = "+"

            Equations1(c + 0) = "-"
            Equations1(c + 1) = "+"

            Equations2(d + 0) = "-"
            Equations2(d + 1) = "+"

            ' Equations3 is indexed with d, not dd, but both are still 0 here, so it gets the same
            ' "-" and "+" layout as the other tables.
            Equations3(d + 0) = "-"
            Equations3(d + 1) = "+"

            TabPuissance(aaa + 0) = "P"
            TabPuissance(aaa + 1) = "Q"
            TabPuissance(aaa + 2) = "F"

            Randomize()
            ' The + 1 gives a base from 1 to 90, so a negative exponent never applies to base 0.
            Aleatoire = Int(90 * Rnd() + 0) + 1
            Aleatoire1 = Int(20 * Rnd() + 0)

            ' These are the magnitudes of the two exponents, each 0 to 89. Their signs come from d
            ' and dd below.
            Aleatoire2 = Int(90 * Rnd() + 0)
            Aleatoire3 = Int(90 * Rnd() + 0)

            Dim tamponIdentique As Integer = Int(50 * Rnd() + 0)
            Dim tamponIdentique2 As Integer = Int(50 * Rnd() + 0)
            b = b + 1
            b = Int((1 - 0 + 1) * Rnd() + 0)
            c = c + 1
            c = Int((1 - 0 + 1) * Rnd() + 0)
            d = d + 1
            ' Int(2 * Rnd()) is 0 or 1, so d and dd each pick "-" or "+" from their table with
            ' roughly equal chance, independently of each other.
            d = Int((1 - 0 + 1) * Rnd() + 0)
            dd = dd + 1
            dd = Int((1 - 0 + 1) * Rnd() + 0)
            aaa = aaa + 1
            aaa = Int((2 - 0 + 1) * Rnd() + 0)

            barre1 = Equations(b) & Aleatoire.ToString
            barre2 = Equations1(c) & " " & Aleatoire1.ToString
            barre3 = Equations2(d) & " " & Aleatoire2.ToString
            resultat2 = Equations3(dd) & " " & Aleatoire3.ToString
            resultat = Equations(b) & Aleatoire.ToString
            resultat3 = Equations1(c) & Aleatoire1.ToString
            resultat4 = Equations2(d) & Aleatoire2.ToString
            resultat5 = Equations3(dd) & Aleatoire3.ToString

            ' The same base fills both rows, so the exercise is always two powers of one base.
            ' Example: base 12 with exponents "-37" and "+15".
            NbreEntier.Text = Aleatoire
            NbreEntier2.Text = Aleatoire
            NbreEntier5.Text = Aleatoire
            NbreEntier6.Text = Aleatoire
            Puissance.Text = resultat4
            Puissance2.Text = resultat4
            Puissance5.Text = resultat5
            Puissance6.Text = resultat5

            ' Tampon1 and Tampon2 hold the worked base and exponent expression revealed after
            ' answering. Tampon1Ok and Tampon2Ok hold the exact texts BtnReponse_Click compares
            ' with Reponse and Reponse2.
            Tampon1.Text = Aleatoire

            ' resultat5 is a string such as "-37", "+37" or "-0"; every sign is written the same way.
            Tampon2.Text = resultat4.ToString + " + " + "(" + resultat5.ToString + ")"
            Tampon1Ok.Text = Aleatoire
            ' Val reads the leading sign, so Val("-37") + Val("+15") = -22 and Tampon2Ok becomes
            ' "-22". The sum ranges from -178 to 178, and Reponse2 must match that text exactly.
            Tampon2Ok.Text = Val(resultat4) + Val(resultat5)
        End If
        ' Lesson 3 shows the base on NbreEntier3/4 with PictureBox1/2 and Equal2, plus the
        ' ReponseOk2/3 answer pairs. Lesson 2's second row and its ReponseOk4/5 labels are hidden.
        If choix.SelectedIndex = 3 Then
            Dim resultat, resultat3, resultat4, resultat5 As String

            Timer1.Start()
            Chrono.Text = "180"
            Dim resultat2, barre1, barre2, barre3 As String
            Dim Aleatoire1, Aleatoire2, Aleatoire3, Aleatoire As Integer
            Dim Equations(2) As String
            Dim Equations1(2) As String
            Dim Equations2(2) As String
            Dim Equations3(2) As String
            Dim TabPuissance(3) As String
            Dim b, c, d, dd As Integer
            Dim aaa As Integer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True

            NbreEntier3.Visible = True
            NbreEntier4.Visible = True
            Puissance3.Visible = True
            Puissance4.Visible = True
            Reponse2.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            Equal.Visible = True
            Equal2.Visible = True
            PictureBox1.Visible = True
            PictureBox2.Visible = True

            NbreEntier5.Visible = False
            NbreEntier6.Visible = False
            Puissance5.Visible = False
            Puissance6.Visible = False
            x1.Visible = False
            x2.Visible = False
            Equal3.Visible = False
            Equal4.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk5.Visible = False
            ReponseOk55.Visible = False


            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""

            NbreEntier.Text = ""

            Randomize()
            ' Filled while the indexes are still 0, as in lesson 2, so index 0 is "-" and index 1
            ' is "+".
            Equations(b + 0) = "-"
            Equations(b + 1) = "+"

            Equations1(c + 0) = "-"
            Equations1(c + 1) = "+"

            Equations2(d + 0) = "-"
            Equations2(d + 1) = "+"

            Equations3(d + 0) = "-"
            Equations3(d + 1) = "+"

            TabPuissance(aaa + 0) = "P"
            TabPuissance(aaa + 1) = "Q"
            TabPuissance(aaa + 2) = "F"

            Randomize()
            ' Same ranges as lesson 2: the base is 1 to 90 and the exponent magnitudes below are 0
            ' to 89.
            Aleatoire = Int(90 * Rnd() + 0) + 1
            Aleatoire1 = Int(20 * Rnd() + 0)

            Aleatoire2 = Int(90 * Rnd() + 0)
            Aleatoire3 = Int(90 * Rnd() + 0)

            Dim tamponIdentique As Integer = Int(50 * Rnd() + 0)
            Dim tamponIdentique2 As Integer = Int(50 * Rnd() + 0)
            b = b + 1
            b = Int((1 - 0 + 1) * Rnd() + 0)
            c = c + 1
            c = Int((1 - 0 + 1) * Rnd() + 0)
            d = d + 1
            d = Int((1 - 0 + 1) * Rnd() + 0)
            dd = dd + 1
            dd = Int((1 - 0 + 1) * Rnd() + 0)
            aaa = aaa + 1
            aaa = Int((2 - 0 + 1) * Rnd() + 0)

            barre1 = Equations(b) & Aleatoire.ToString
            barre2 = Equations1(c) & " " & Aleatoire1.ToString
            barre3 = Equations2(d) & " " & Aleatoire2.ToString
            resultat2 = Equations3(dd) & " " & Aleatoire3.ToString
            resultat = Equations(b) & Aleatoire.ToString
            resultat3 = Equations1(c) & Aleatoire1.ToString
            resultat4 = Equations2(d) & Aleatoire2.ToString
            resultat5 = Equations3(dd) & Aleatoire3.ToString

            ' The base again fills all four labels. The first exponent goes to Puissance and
            ' Puissance2, the second to Puissance3 and Puissance4.
            NbreEntier.Text = Aleatoire
            NbreEntier2.Text = Aleatoire
            NbreEntier3.Text = Aleatoire
            NbreEntier4.Text = Aleatoire
            Puissance.Text = resultat4
            Puissance2.Text = resultat4
            Puissance3.Text = resultat5
            Puissance4.Text = resultat5
            Tampon1.Text = Aleatoire

            ' resultat5 is a string such as "-37", "+37" or "-0", and comparing it with 0 converts it
            ' to a number. A zero second exponent ("-0" or "+0") equals 0, so the first branch
            ' handles it and Tampon2 shows "+ 0".
            If resultat5 <= 0 Then
                ' Example: resultat4 "+20" and resultat5 "-15" give "+20 + 15". Writing the
                ' unsigned Aleatoire3 here avoids showing a doubled sign.
                Tampon2.Text = resultat4.ToString + " + " + Aleatoire3.ToString + ""
            Else
                ' Example: resultat4 "+20" and resultat5 "+15" give "+20 - 15".
                Tampon2.Text = resultat4.ToString + " - " + Aleatoire3.ToString + ""
            End If
            Tampon1Ok.Text = Aleatoire
            ' With Option Strict off, both strings convert to numbers before subtracting. Example:
            ' "+20" - "-15" = 35, so Tampon2Ok becomes "35". Results range from -178 to 178.
            Tampon2Ok.Text = resultat4 - resultat5

        End If
    End Sub

    ''' <summary>
    ''' Reveals the solution for the current lesson and judges the typed answers. Masquer2 is hidden
    ''' and both answer boxes are locked first, so one click ends the attempt. The comparison is
    ''' exact text equality against labels filled by the last generation, so "07" or a trailing
    ''' space counts as wrong. With index 0 selected, only the hiding and locking take place.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Masquer2.Visible = False
        Reponse.Enabled = False
        Reponse2.Enabled = False

        If choix.SelectedIndex = 1 Then
            ' Shows the worked product from Tampon1, for example "12 x 12 = 144", whether the
            ' answer was right or not.
            ReponseOk.Text = Tampon1.Text
            ' Reponse is compared with Tampon2, the bare result, not with the expanded text in
            ' Tampon1.
            If Reponse.Text = Tampon2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

            End If
            ' This test is the exact opposite of the one above, so exactly one of the two outcome
            ' blocks runs.
            If Reponse.Text <> Tampon2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If
        If choix.SelectedIndex = 2 Then
            ' Shows the base and the exponent expression (for example "-37 + (+15)") next to the
            ' expected values (for example "12" and "-22").
            ReponseOk4.Text = Tampon1.Text
            ReponseOk44.Text = Tampon2.Text
            ReponseOk5.Text = Tampon1Ok.Text
            ReponseOk55.Text = Tampon2Ok.Text

            ' Both boxes must match: Reponse the base, Reponse2 the combined exponent. A correct
            ' base with a wrong exponent is judged wrong.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            ' The complement of the condition above, so exactly one outcome is shown.
            If Reponse.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If
        If choix.SelectedIndex = 3 Then
            ' Same reveal as lesson 2, but into lesson 3's labels. For example, Tampon2 "+20 + 15"
            ' is shown next to Tampon2Ok "35".
            ReponseOk2.Text = Tampon1.Text
            ReponseOk22.Text = Tampon2.Text
            ReponseOk3.Text = Tampon1Ok.Text
            ReponseOk33.Text = Tampon2Ok.Text

            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            If Reponse.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new exercise for the lesson already selected, repeating the generation of
    ''' choix_SelectedIndexChanged branch by branch. Its lesson 1 and lesson 3 branches do not touch
    ''' lesson 2's second row, ReponseOk4/5 or Equal. Those controls keep the layout set when the
    ''' lesson was selected, which already matches the current lesson. With index 0 the click does
    ''' nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If choix.SelectedIndex = 1 Then
            ' Resets the countdown for the new exercise, as on selection.
            Timer1.Start()
            Chrono.Text = "180"
            Dim resultat2, barre1, barre2, barre3 As String
            Dim Aleatoire1, Aleatoire2, Aleatoire3, Aleatoire As Integer
            Dim Equations(2) As String
            Dim Equations1(2) As String
            Dim Equations2(2) As String
            Dim Equations3(2) As String
            Dim TabPuissance(3) As String
            Dim b, c, d, dd As Integer
            Dim aaa As Integer
            Dim resultat, resultat3, resultat4, resultat5 As String

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True


            ' Re-covers the area that BtnReponse_Click uncovered for the previous exercise.
            Masquer2.Visible = True

            NbreEntier3.Visible = False
            NbreEntier4.Visible = False

            Puissance3.Visible = False
            Puissance4.Visible = False

            Reponse2.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False

            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""

            NbreEntier.Text = ""

            Randomize()
            ' The indexes are still 0 here, so each table is "-" at 0 and "+" at 1 before the
            ' random picks below.
            Equations(b + 0) = "-"
            Equations(b + 1) = "+"

            Equations1(c + 0) = "-"
            Equations1(c + 1) = "+"

            Equations2(d + 0) = "-"
            Equations2(d + 1) = "+"

            Equations3(d + 0) = "-"
            Equations3(d + 1) = "+"

            TabPuissance(aaa + 0) = "P"
            TabPuissance(aaa + 1) = "Q"
            TabPuissance(aaa + 2) = "F"

            Randomize()
            ' Same ranges as on selection: base 0 to 89, exponent 0 to 4.
            Aleatoire = Int(90 * Rnd() + 0)
            Aleatoire1 = Int(5 * Rnd() + 0)


            Aleatoire2 = Int(50 * Rnd() + 0)
            Aleatoire3 = Int(50 * Rnd() + 0)

            Dim tamponIdentique As Integer = Int(50 * Rnd() + 0)
            Dim tamponIdentique2 As Integer = Int(50 * Rnd() + 0)
            b = b + 1
            b = Int((1 - 0 + 1) * Rnd() + 0)
            c = c + 1
            c = Int((1 - 0 + 1) * Rnd() + 0)
            d = d + 1
            d = Int((1 - 0 + 1) * Rnd() + 0)
            dd = dd + 1
            dd = Int((1 - 0 + 1) * Rnd() + 0)
            aaa = aaa + 1
            aaa = Int((2 - 0 + 1) * Rnd() + 0)

            barre1 = Equations(b) & Aleatoire.ToString
            barre2 = Equations1(c) & " " & Aleatoire1.ToString
            barre3 = Equations2(d) & " " & Aleatoire2.ToString
            resultat2 = Equations3(dd) & " " & Aleatoire3.ToString
            resultat = Equations(b) & Aleatoire.ToString
            resultat3 = Equations1(c) & Aleatoire1.ToString
            resultat4 = Equations2(d) & Aleatoire2.ToString
            resultat5 = Equations3(dd) & Aleatoire3.ToString

            NbreEntier.Text = Aleatoire
            Puissance.Text = Aleatoire1

            ' The zero base is left to the last block, which overrides every exponent case.
            If Aleatoire1 = 0 And Not Aleatoire = 0 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = (Aleatoire ^ Aleatoire1)
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 1 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = Aleatoire.ToString + " x 1  = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)

            End If

            If Aleatoire1 = 2 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                ' Example: base 5, exponent 2 gives "5 x 5 = 25" in Tampon1 and "25" in Tampon2.
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 3 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 4 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            If Aleatoire1 = 5 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " x " + Aleatoire.ToString + " = " + (Aleatoire ^ Aleatoire1).ToString
                Tampon2.Text = (Aleatoire ^ Aleatoire1)
            End If

            ' Runs last, so with base 0 both labels end as "0" whatever the exponent.
            If Aleatoire = 0 Then
                NbreEntier2.Text = Aleatoire
                Puissance2.Text = Aleatoire1
                Tampon1.Text = 0
                Tampon2.Text = 0
            End If
        End If
        ' Lesson 2 again: two powers of one base, with the exponents added.
        If choix.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            Dim resultat2, barre1, barre2, barre3 As String
            Dim Aleatoire1, Aleatoire2, Aleatoire3, Aleatoire As Integer
            Dim Equations(2) As String
            Dim Equations1(2) As String
            Dim Equations2(2) As String
            Dim Equations3(2) As String
            Dim TabPuissance(3) As String
            Dim b, c, d, dd As Integer
            Dim aaa As Integer
            Dim resultat, resultat3, resultat4, resultat5 As String
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Masquer2.Visible = True
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True

            NbreEntier3.Visible = False
            NbreEntier4.Visible = False

            Puissance3.Visible = False
            Puissance4.Visible = False

            NbreEntier5.Visible = True
            NbreEntier6.Visible = True
            Puissance5.Visible = True
            Puissance6.Visible = True
            x1.Visible = True
            x2.Visible = True
            Equal3.Visible = True
            Equal4.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True
            ReponseOk5.Visible = True
            ReponseOk55.Visible = True
            Reponse2.Visible = True

            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Equal.Visible = False
            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk4.Text = ""
            ReponseOk44.Text = ""
            ReponseOk5.Text = ""
            ReponseOk55.Text = ""
            ReponseOk.Text = ""

            NbreEntier.Text = ""

            Randomize()
            Equations(b + 0) = "-"
            Equations(b + 1) = "+"

            Equations1(c + 0) = "-"
            Equations1(c + 1) = "+"

            Equations2(d + 0) = "-"
            Equations2(d + 1) = "+"

            Equations3(d + 0) = "-"
            Equations3(d + 1) = "+"

            TabPuissance(aaa + 0) = "P"
            TabPuissance(aaa + 1) = "Q"
            TabPuissance(aaa + 2) = "F"

            Randomize()
            ' Base 1 to 90, with exponent magnitudes 0 to 89 below.
            Aleatoire = Int(90 * Rnd() + 0) + 1
            Aleatoire1 = Int(20 * Rnd() + 0)

            Aleatoire2 = Int(90 * Rnd() + 0)
            Aleatoire3 = Int(90 * Rnd() + 0)

            Dim tamponIdentique As Integer = Int(50 * Rnd() + 0)
            Dim tamponIdentique2 As Integer = Int(50 * Rnd() + 0)
            b = b + 1
            b = Int((1 - 0 + 1) * Rnd() + 0)
            c = c + 1
            c = Int((1 - 0 + 1) * Rnd() + 0)
            d = d + 1
            d = Int((1 - 0 + 1) * Rnd() + 0)
            dd = dd + 1
            dd = Int((1 - 0 + 1) * Rnd() + 0)
            aaa = aaa + 1
            aaa = Int((2 - 0 + 1) * Rnd() + 0)

            barre1 = Equations(b) & Aleatoire.ToString
            barre2 = Equations1(c) & " " & Aleatoire1.ToString
            barre3 = Equations2(d) & " " & Aleatoire2.ToString
            resultat2 = Equations3(dd) & " " & Aleatoire3.ToString
            resultat = Equations(b) & Aleatoire.ToString
            resultat3 = Equations1(c) & Aleatoire1.ToString
            resultat4 = Equations2(d) & Aleatoire2.ToString
            resultat5 = Equations3(dd) & Aleatoire3.ToString

            NbreEntier.Text = Aleatoire
            NbreEntier2.Text = Aleatoire
            NbreEntier5.Text = Aleatoire
            NbreEntier6.Text = Aleatoire
            Puissance.Text = resultat4
            Puissance2.Text = resultat4
            Puissance5.Text = resultat5
            Puissance6.Text = resultat5

            Tampon1.Text = Aleatoire

            ' Every sign is wrapped in parentheses, for example "+4 + (-0)" or "-37 + (+15)".
            Tampon2.Text = resultat4.ToString + " + " + "(" + resultat5.ToString + ")"
            Tampon1Ok.Text = Aleatoire
            ' Example: Val("+4") + Val("-9") = -5, so Tampon2Ok becomes "-5".
            Tampon2Ok.Text = Val(resultat4) + Val(resultat5)
        End If
        ' Lesson 3 again. It shows lesson 3's row and answer labels; lesson 2's row keeps the
        ' state set when lesson 3 was selected.
        If choix.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = "180"
            Dim resultat2, barre1, barre2, barre3 As String
            Dim Aleatoire1, Aleatoire2, Aleatoire3, Aleatoire As Integer
            Dim Equations(2) As String
            Dim Equations1(2) As String
            Dim Equations2(2) As String
            Dim Equations3(2) As String
            Dim TabPuissance(3) As String
            Dim b, c, d, dd As Integer
            Dim aaa As Integer
            Dim resultat, resultat3, resultat4, resultat5 As String
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Masquer2.Visible = True

            NbreEntier3.Visible = True
            NbreEntier4.Visible = True

            Puissance3.Visible = True
            Puissance4.Visible = True

            Reponse2.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            Equal2.Visible = True
            PictureBox1.Visible = True
            PictureBox2.Visible = True
            Chrono.Visible = True

            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""

            NbreEntier.Text = ""

            Randomize()
            Equations(b + 0) = "-"
            Equations(b + 1) = "+"

            Equations1(c + 0) = "-"
            Equations1(c + 1) = "+"

            Equations2(d + 0) = "-"
            Equations2(d + 1) = "+"

            Equations3(d + 0) = "-"
            Equations3(d + 1) = "+"

            TabPuissance(aaa + 0) = "P"
            TabPuissance(aaa + 1) = "Q"
            TabPuissance(aaa + 2) = "F"

            Randomize()
            ' Base 1 to 90, so the quotient of powers never has a zero base.
            Aleatoire = Int(90 * Rnd() + 0) + 1
            Aleatoire1 = Int(50 * Rnd() + 0)

            Aleatoire2 = Int(90 * Rnd() + 0)
            Aleatoire3 = Int(90 * Rnd() + 0)

            Dim tamponIdentique As Integer = Int(50 * Rnd() + 0)
            Dim tamponIdentique2 As Integer = Int(50 * Rnd() + 0)
            b = b + 1
            b = Int((1 - 0 + 1) * Rnd() + 0)
            c = c + 1
            c = Int((1 - 0 + 1) * Rnd() + 0)
            d = d + 1
            d = Int((1 - 0 + 1) * Rnd() + 0)
            dd = dd + 1
            dd = Int((1 - 0 + 1) * Rnd() + 0)
            aaa = aaa + 1
            aaa = Int((2 - 0 + 1) * Rnd() + 0)

            barre1 = Equations(b) & Aleatoire.ToString
            barre2 = Equations1(c) & " " & Aleatoire1.ToString
            barre3 = Equations2(d) & " " & Aleatoire2.ToString
            resultat2 = Equations3(dd) & " " & Aleatoire3.ToString
            resultat = Equations(b) & Aleatoire.ToString
            resultat3 = Equations1(c) & Aleatoire1.ToString
            resultat4 = Equations2(d) & Aleatoire2.ToString
            resultat5 = Equations3(dd) & Aleatoire3.ToString

            NbreEntier.Text = Aleatoire
            NbreEntier2.Text = Aleatoire
            NbreEntier3.Text = Aleatoire
            NbreEntier4.Text = Aleatoire
            Puissance.Text = resultat4
            Puissance2.Text = resultat4
            Puissance3.Text = resultat5
            Puissance4.Text = resultat5
            ' Tampon1 and Tampon1Ok both hold the base; the expected answer keeps the base
            ' unchanged.
            Tampon1.Text = Aleatoire

            ' Same zero case as the lesson 3 branch of choix_SelectedIndexChanged: with Aleatoire3
            ' = 0 the first block runs.
            If resultat5 <= 0 Then
                Tampon2.Text = resultat4.ToString + " + " + Aleatoire3.ToString + ""
            Else
                Tampon2.Text = resultat4.ToString + " - " + Aleatoire3.ToString + ""
            End If
            Tampon1Ok.Text = Aleatoire
            ' String subtraction after numeric conversion. Example: "-12" - "+30" = -42, so
            ' Tampon2Ok becomes "-42".
            Tampon2Ok.Text = resultat4 - resultat5
        End If
    End Sub

    ''' <summary>
    ''' Each tick takes one from Chrono, which every generation sets to "180". Chrono.Text -= 1
    ''' converts the text to a number, subtracts and writes the result back as text. When the count
    ''' reaches 0, Timer1 stops, ImageRater and TempsFini appear and both answer boxes are locked.
    ''' Masquer2 stays visible and BtnReponse stays usable, so a later click still reveals the
    ''' solution and judges whatever text was already typed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' The text converts to a number for this test. Starting at 180 and dropping by 1 per tick,
        ' it reaches exactly 0 after 180 ticks.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If
    End Sub
End Class
