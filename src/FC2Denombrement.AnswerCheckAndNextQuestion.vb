' Runs the grading and question-drawing steps of a timed counting quiz on factorials, combinations
' and p-lists. BtnOperation3 and BtnOperation4 clear their answer boxes, show a mask, restart
' Timer1 with every countdown label at 180 and draw random values, storing the expected answer in
' a hidden buffer label. The matching BtnReponse handler stops Timer1, copies that buffer into its
' Ok label, hides the mask to reveal the worked result and marks the typed answer with a green
' tick or red cross. The handlers share the form fields n, p and k, so a BtnReponse click reads
' whatever the last draw left there.
Partial Public Class FC2Denombrement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills n!, p! and (n-p)! from fixed tables for 0 to 12, then derives the combination count
    ''' from them. If n exceeds 12 or n - p falls outside 0 to 12, no branch matches and that label
    ''' keeps its earlier text.
    ''' </summary>
    Private Sub BtnReponse2_Click(sender As Object, e As EventArgs) Handles BtnReponse2.Click
        Timer1.Stop()

        ' The expected answer is copied from the buffer before the comparison at the end, which
        ' reads Reponse1Ok.
        Reponse1Ok.Text = Tampon1Ok.Text
        masque2.Visible = False

        ' 0! and 1! both equal 1, so one branch covers both.
        If n = 0 Or n = 1 Then
            ValeurNC.Text = 1
        End If

        If n = 2 Then
            ValeurNC.Text = 2
        End If

        If n = 3 Then
            ValeurNC.Text = 6
        End If

        If n = 4 Then
            ValeurNC.Text = 24
        End If

        If n = 5 Then
            ValeurNC.Text = 120
        End If

        If n = 6 Then
            ValeurNC.Text = 720
        End If

        If n = 7 Then
            ValeurNC.Text = 5040
        End If

        If n = 8 Then
            ValeurNC.Text = 40320
        End If

        If n = 9 Then
            ValeurNC.Text = 362880
        End If

        If n = 10 Then
            ValeurNC.Text = 3628800
        End If

        If n = 11 Then
            ValeurNC.Text = 39916800
        End If

        If n = 12 Then
            ValeurNC.Text = 479001600
        End If

        ' <<<<<<<<<< ValeurPC >>>>>>>>>>>>>>>>>>>>>>
        If p = 0 Or p = 1 Then
            ValeurPC.Text = 1
        End If

        If p = 2 Then
            ValeurPC.Text = 2
        End If

        If p = 3 Then
            ValeurPC.Text = 6
        End If

        If p = 4 Then
            ValeurPC.Text = 24
        End If

        If p = 5 Then
            ValeurPC.Text = 120
        End If

        If p = 6 Then
            ValeurPC.Text = 720
        End If

        If p = 7 Then
            ValeurPC.Text = 5040
        End If

        If p = 8 Then
            ValeurPC.Text = 40320
        End If

        If p = 9 Then
            ValeurPC.Text = 362880
        End If

        If p = 10 Then
            ValeurPC.Text = 3628800
        End If

        If p = 11 Then
            ValeurPC.Text = 39916800
        End If

        If p = 12 Then
            ValeurPC.Text = 479001600
        End If

        '<<<<<<<<<<<<<<<<<<<<<<<<< ValeurNPC >>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        If n - p = 0 Or n - p = 1 Then
            ValeurNPC.Text = 1
        End If

        If n - p = 2 Then
            ValeurNPC.Text = 2
        End If

        If n - p = 3 Then
            ValeurNPC.Text = 6
        End If

        If n - p = 4 Then
            ValeurNPC.Text = 24
        End If

        If n - p = 5 Then
            ValeurNPC.Text = 120
        End If

        If n - p = 6 Then
            ValeurNPC.Text = 720
        End If

        If n - p = 7 Then
            ValeurNPC.Text = 5040
        End If

        If n - p = 8 Then
            ValeurNPC.Text = 40320
        End If

        If n - p = 9 Then
            ValeurNPC.Text = 362880
        End If

        If n - p = 10 Then
            ValeurNPC.Text = 3628800
        End If

        If n - p = 11 Then
            ValeurNPC.Text = 39916800
        End If

        If n - p = 12 Then
            ValeurNPC.Text = 479001600
        End If

        ' Where k comes from Int(1 * Rnd()), as in the handlers below, it is always 0 because Rnd
        ' stays below 1.
        If k = 0 Then
            Combinaison1.Text = n & "!"
            Combinaison2.Text = "(" & n & " - " & p & ")!"

            Combinaison11.Text = n & "!"
            ' For n = 5 and p = 2 this shows "(3)!2!", the denominator of n!/((n-p)!p!).
            Combinaison22.Text = "(" & n - p & ")!" & p & "!"

            Timer2.Start()
            ' Divides n! by (n-p)! times p!. The last operand is label text converted implicitly,
            ' and / yields a Double. For n = 5 and p = 2: 120 / (6 * 2) = 10.
            ReponseCombinaison.Text = Val(ValeurNC.Text) / (Val(ValeurNPC.Text) * ValeurPC.Text)

        End If

        ' Plain string equality, so the typed text must match the expected digits exactly, with no
        ' spaces or leading zeros.
        If Reponse1.Text = Reponse1Ok.Text Then
            appreciation2.Text = "√"
            appreciation2.ForeColor = Color.Lime
        Else
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
        End If


    End Sub

    ''' <summary>
    ''' Sets up a factorial question. It clears the previous answer, restarts the 180 countdown and
    ''' draws a new p.
    ''' </summary>
    Private Sub BtnOperation3_Click(sender As Object, e As EventArgs) Handles BtnOperation3.Click

        Reponse3.Text = ""
        masque3.Visible = True
        Reponse3Ok.Text = ""
        TamponFacto.Text = ""
        appreciation3.Text = ""

        Timer1.Start()
        Chrono.Text = "180"
        chrono2.Text = "180"
        Chrono3.Text = "180"
        Chrono4.Text = "180"

        ' Seeds Rnd from the system timer so each click gives a fresh sequence.
        Randomize()

        ' Int(10 * Rnd()) ranges from 0 to 9, so each of these lies between 1 and 10.
        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1

        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1

        ' i ranges from 0 to 4 and p from 0 to 11, so n = p + i lies between 0 and 15. These are
        ' the form fields read later by BtnReponse2 and BtnReponse3.
        i = Int(5 * (Rnd() + 0))
        p = Int(12 * (Rnd() + 0))
        n = p + i

        If p = 0 Or p = 1 Then
            ValeurFacto.Text = 1
        End If

        If p = 2 Then
            ValeurFacto.Text = 2
        End If

        If p = 3 Then
            ValeurFacto.Text = 6
        End If

        If p = 4 Then
            ValeurFacto.Text = 24
        End If

        If p = 5 Then
            ValeurFacto.Text = 120
        End If

        If p = 6 Then
            ValeurFacto.Text = 720
        End If

        If p = 7 Then
            ValeurFacto.Text = 5040
        End If

        If p = 8 Then
            ValeurFacto.Text = 40320
        End If

        If p = 9 Then
            ValeurFacto.Text = 362880
        End If

        If p = 10 Then
            ValeurFacto.Text = 3628800
        End If

        If p = 11 Then
            ValeurFacto.Text = 39916800
        End If

        If p = 12 Then
            ValeurFacto.Text = 479001600
        End If


        ' Rnd is below 1, so Int(1 * Rnd()) is always 0 and the branch below always runs.
        k = Int(1 * (Rnd() + 0))

        If k = 0 Then
            Factoriel.Text = p & "!"
            ' Stores the expected value, which BtnReponse3 copies into Reponse3Ok. For example, p
            ' = 6 stores "720".
            TamponFacto.Text = ValeurFacto.Text
        End If


    End Sub

    ''' <summary>
    ''' Reveals p! with its expanded product and grades the typed answer against the value stored at
    ''' draw time.
    ''' </summary>
    Private Sub BtnReponse3_Click(sender As Object, e As EventArgs) Handles BtnReponse3.Click
        Timer1.Stop()
        Reponse3Ok.Text = TamponFacto.Text
        masque3.Visible = False


        If p = 0 Or p = 1 Then
            ValeurFacto.Text = 1
            ValeurFacto2.Text = 1
        End If

        If p = 2 Then
            ValeurFacto.Text = 2
            ' The expansion is built by concatenation. For example, p = 4 gives "4 x 3 x 2 x 1".
            ValeurFacto2.Text = 2 & " x " & 1
        End If

        If p = 3 Then
            ValeurFacto.Text = 6
            ValeurFacto2.Text = 3 & " x " & 2 & " x " & 1
        End If

        If p = 4 Then
            ValeurFacto.Text = 24
            ValeurFacto2.Text = 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 5 Then
            ValeurFacto.Text = 120
            ValeurFacto2.Text = 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 6 Then
            ValeurFacto.Text = 720
            ValeurFacto2.Text = 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 7 Then
            ValeurFacto.Text = 5040
            ValeurFacto2.Text = 7 & " x " & 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 8 Then
            ValeurFacto.Text = 40320
            ValeurFacto2.Text = 8 & " x " & 7 & " x " & 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 9 Then
            ValeurFacto.Text = 362880
            ValeurFacto2.Text = 9 & " x " & 8 & " x " & 7 & " x " & 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 10 Then
            ValeurFacto.Text = 3628800
            ValeurFacto2.Text = 10 & " x " & 9 & " x " & 8 & " x " & 7 & " x " & 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 11 Then
            ValeurFacto.Text = 39916800
            ValeurFacto2.Text = 11 & " x " & 10 & " x " & 9 & " x " & 8 & " x " & 7 & " x " & 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If

        If p = 12 Then
            ValeurFacto.Text = 479001600
            ValeurFacto2.Text = 12 & " x " & 11 & " x " & 10 & " x " & 9 & " x " & 8 & " x " & 7 & " x " & 6 & " x " & 5 & " x " & 4 & " x " & 3 & " x " & 2 & " x " & 1
        End If


        If k = 0 Then
            Factoriel2.Text = ValeurFacto2.Text
            Factoriel3.Text = ValeurFacto.Text
        End If


        If Reponse3.Text = Reponse3Ok.Text Then
            appreciation3.Text = "√"
            appreciation3.ForeColor = Color.Lime
        Else
            appreciation3.Text = "x"
            appreciation3.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Sets up a p-list question whose answer is n raised to the power p.
    ''' </summary>
    Private Sub BtnOperation4_Click(sender As Object, e As EventArgs) Handles BtnOperation4.Click
        Reponse4.Text = ""
        masque4.Visible = True
        Reponse4Ok.Text = ""
        TamponPListe.Text = ""
        appreciation4.Text = ""

        Timer1.Start()
        Chrono.Text = "180"
        chrono2.Text = "180"
        Chrono3.Text = "180"
        Chrono4.Text = "180"

        Randomize()

        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1

        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1

        ' These locals shadow the form fields of the same names. This draw therefore leaves the
        ' fields i, p and n unchanged, and it reaches other handlers only through TamponPListe and
        ' the labels.
        Dim i, p, n As Integer
        ' i and p both range from 0 to 9, so n lies between 0 and 18.
        i = Int(10 * (Rnd() + 0))
        p = Int(10 * (Rnd() + 0))
        n = p + i

        k = Int(1 * (Rnd() + 0))

        If k = 0 Then
            nPliste.Text = n
            pListe.Text = p
            ' ^ returns a Double, which is converted to text. For example, n = 7 and p = 3 give
            ' "343", and p = 0 gives "1".
            TamponPListe.Text = n ^ p

        End If

    End Sub

    ''' <summary>
    ''' Reveals the p-list count from the last draw and grades the typed answer.
    ''' </summary>
    Private Sub BtnReponse4_Click(sender As Object, e As EventArgs) Handles BtnReponse4.Click
        Timer1.Stop()
        Reponse4Ok.Text = TamponPListe.Text
        masque4.Visible = False

        If k = 0 Then

            ' Shows the value stored at draw time instead of recomputing it, because that draw's n
            ' and p were locals and are gone.
            CalculPliste.Text = TamponPListe.Text

        End If

        ' Exact text comparison, so the typed answer must match the stored text character for
        ' character.
        If Reponse4.Text = Reponse4Ok.Text Then
            appreciation4.Text = "√"
            appreciation4.ForeColor = Color.Lime
        Else
            appreciation4.Text = "x"
            appreciation4.ForeColor = Color.Red
        End If
    End Sub

End Class
