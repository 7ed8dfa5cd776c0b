' Runs a timed drill of counting exercises. Each "Operation" button draws random numbers, stores
' the expected answer as text in a buffer label, shows a mask and starts Timer1. The matching
' "Reponse" button stops Timer1, copies the buffer into the answer label, hides the mask, fills in
' the worked values and marks the typed reply with a lime check or a red x. Factorials up to 12!
' come from fixed If tables, not from computation. Exercise 3 writes the shared fields n, p and k,
' which the exercise 2 answer handler reads, while exercise 4 draws its own local n and p.
Partial Public Class C2Denombrement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reveals the combination answer by filling the n!, p! and (n - p)! labels from lookup tables,
    ''' then computing C(n, p) from those labels. A value outside 0..12 matches no branch, so that
    ''' label keeps its previous text.
    ''' </summary>
    Private Sub BtnReponse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse2.Click
        Timer1.Stop()
        Reponse1Ok.Text = Tampon1Ok.Text
        masque2.Visible = False
        ' 0! and 1! both equal 1, so they share one branch, and the p and n - p tables below pair
        ' them the same way.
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

        ' When n and p come from BtnOperation3_Click, n - p equals its draw i, so only the 0..4
        ' entries are reached.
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

        ' Worked example: n = 5 and p = 2 show "5!" over "(3)!2!" and give 120 / (6 * 2) = 10 in
        ' ReponseCombinaison.
        If k = 0 Then
            Combinaison1.Text = n & "!"
            Combinaison2.Text = "(" & n & " - " & p & ")!"
            Combinaison11.Text = n & "!"
            Combinaison22.Text = "(" & n - p & ")!" & p & "!"
            Timer2.Start()
            ' Val parses two labels, and ValeurPC.Text is converted implicitly inside the product.
            ' The / operator yields a Double, which comes out whole because C(n, p) is an integer.
            ReponseCombinaison.Text = Val(ValeurNC.Text) / (Val(ValeurNPC.Text) * ValeurPC.Text)
        End If

        ' The reply is compared with the expected answer as plain strings, so an extra space or a
        ' different number format counts as wrong.
        If Reponse1.Text = Reponse1Ok.Text Then
            appreciation2.Text = "√"
            appreciation2.ForeColor = Color.Lime
        Else
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Sets up exercise 3 by clearing its reply, expected answer and mark, showing the mask,
    ''' restarting the countdowns and drawing new values into the shared fields.
    ''' </summary>
    Private Sub BtnOperation3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation3.Click
        Reponse3.Text = ""
        masque3.Visible = True
        Reponse3Ok.Text = ""
        TamponFacto.Text = ""
        appreciation3.Text = ""
        Timer1.Start()
        ' All four countdown fields restart together, at 90.
        Chrono.Text = "90"
        chrono2.Text = "90"
        Chrono3.Text = "90"
        Chrono4.Text = "90"

        Randomize()
        ' Int(10 * Rnd()) gives 0..9, and the + 1 shifts each of a through d1 into 1..10.
        a = Int((10) * Rnd()) + 1
        b = Int((10) * Rnd()) + 1
        c = Int((10) * Rnd()) + 1
        d = Int((10) * Rnd()) + 1
        a1 = Int((10) * Rnd()) + 1
        b1 = Int((10) * Rnd()) + 1
        c1 = Int((10) * Rnd()) + 1
        d1 = Int((10) * Rnd()) + 1
        ' i falls in 0..4 and p in 0..11, so n = p + i falls in 0..15. Any n above 12 has no entry
        ' in the factorial tables of BtnReponse2_Click.
        i = Int((5) * Rnd())
        p = Int((12) * Rnd())
        n = p + i

        ' Stores p! for the question, so p = 4 stores 24.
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

        ' Rnd returns a value below 1, so Int(1 * Rnd()) is always 0 and every k = 0 branch runs.
        k = Int((1) * Rnd())

        If k = 0 Then
            Factoriel.Text = p & "!"
            ' TamponFacto holds the expected reply until BtnReponse3_Click copies it into
            ' Reponse3Ok.
            TamponFacto.Text = ValeurFacto.Text
        End If
    End Sub

    ''' <summary>
    ''' Reveals exercise 3 by rebuilding p! and its expanded product from the shared p, so p = 3
    ''' gives "3 x 2 x 1" and 6.
    ''' </summary>
    Private Sub BtnReponse3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse3.Click
        Timer1.Stop()
        Reponse3Ok.Text = TamponFacto.Text
        masque3.Visible = False
        If p = 0 Or p = 1 Then
            ValeurFacto.Text = 1
            ValeurFacto2.Text = 1
        End If
        If p = 2 Then
            ValeurFacto.Text = 2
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

        ' For p = 4, a reply of "24" matches the stored text and gets the lime check.
        If Reponse3.Text = Reponse3Ok.Text Then
            appreciation3.Text = "√"
            appreciation3.ForeColor = Color.Lime
        Else
            appreciation3.Text = "x"
            appreciation3.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Sets up exercise 4, which asks for n ^ p. Unlike exercise 3, it resets two countdowns to 30
    ''' and two to 90.
    ''' </summary>
    Private Sub BtnOperation4_Click(sender As Object, e As EventArgs) Handles BtnOperation4.Click
        Reponse4.Text = ""
        masque4.Visible = True
        Reponse4Ok.Text = ""
        TamponPListe.Text = ""
        appreciation4.Text = ""
        Timer1.Start()
        Chrono.Text = "30"
        chrono2.Text = "90"
        Chrono3.Text = "90"
        Chrono4.Text = "30"

        Randomize()
        a = Int((10) * Rnd()) + 1
        b = Int((10) * Rnd()) + 1
        c = Int((10) * Rnd()) + 1
        d = Int((10) * Rnd()) + 1
        a1 = Int((10) * Rnd()) + 1
        b1 = Int((10) * Rnd()) + 1
        c1 = Int((10) * Rnd()) + 1
        d1 = Int((10) * Rnd()) + 1
        ' Here i and p are both 0..9, so n is 0..18. They are local, so exercise 3's p stays.
        Dim i, p, n As Integer
        i = Int((10) * Rnd())
        p = Int((10) * Rnd())
        n = p + i


        ' k is the shared field, which BtnReponse4_Click reads again.
        k = Int((1) * Rnd())

        If k = 0 Then
            nPliste.Text = n
            pListe.Text = p
            ' ^ yields a Double that is stored as text. With n = 5 and p = 3 it stores "125", and
            ' with p = 0 it stores "1", even when n is 0.
            TamponPListe.Text = n ^ p
        End If
    End Sub

    ''' <summary>
    ''' Reveals exercise 4 only from the buffer written by BtnOperation4_Click, because the n and p
    ''' drawn there were local and are gone.
    ''' </summary>
    Private Sub BtnReponse4_Click(sender As Object, e As EventArgs) Handles BtnReponse4.Click
        Timer1.Stop()
        Reponse4Ok.Text = TamponPListe.Text
        masque4.Visible = False

        If k = 0 Then
            CalculPliste.Text = TamponPListe.Text
        End If

        If Reponse4.Text = Reponse4Ok.Text Then
            appreciation4.Text = "√"
            appreciation4.ForeColor = Color.Lime
        Else
            appreciation4.Text = "x"
            appreciation4.ForeColor = Color.Red
        End If
    End Sub
End Class
