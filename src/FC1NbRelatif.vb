''' <summary>
''' Drills arithmetic on signed integers. Each round builds an expression from two random numbers,
''' each with a random sign, joined by a random operator, and shows it in TextBox1. It keeps the
''' expected result as text in the hidden label TamponOk. The load handler and BtnOperation_Click
''' set up a round the same way, restarting Timer1 from 180 and clearing the result display.
''' BtnReponse_Click checks the user's entry, and Timer1_Tick counts Chrono down to 0; either one
''' ends the round by stopping the timer and disabling the answer box.
''' </summary>
Public Class FC1NbRelatif

    Private Sub FC1NbRelatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim NbArandom1 As Integer
        Dim NbArandom2 As Integer
        Dim Resultat As Single
        Dim Resultat1 As String
        Dim Resultat2 As String

        'Contrôle du début
        Timer1.Start()
        Chrono.Text = "180"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' TamponOk holds the expected answer and stays hidden; BtnReponse_Click copies it into
        ' ReponseOk to reveal it.
        TamponOk.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""

        Randomize()

        Dim t(2) As String
        Dim u As Integer

        ' u is still 0 here, so the signs fill indexes 0 and 1, the only values the draw below can
        ' produce.
        t(u + 0) = "-"
        t(u + 1) = "+"


        Dim v As Integer
        Dim q(2) As String

        q(v + 0) = "-"
        q(v + 1) = "+"

        Dim r As Integer
        Dim w(4) As String

        w(r + 0) = "-"
        w(r + 1) = "+"
        w(r + 2) = "x"
        w(r + 3) = ":"

        Randomize()

        'Génération des chiffres

        NbArandom1 = Int(50 * Rnd() + 0)
        ' The first magnitude ranges from 0 to 49 and the second from 1 to 50, so the divisor in
        ' the ':' case is never zero.
        NbArandom2 = Int(50 * Rnd() + 0) + 1
        u = u + 1
        ' Rnd returns a value below 1, so Int(2 * Rnd()) gives 0 or 1 and Int(4 * Rnd()) gives 0
        ' to 3, each a filled slot.
        u = Int(2 * Rnd() + 0)
        v = v + 1
        v = Int(2 * Rnd() + 0)
        r = r + 1
        r = Int(4 * Rnd() + 0)
        Resultat1 = t(u) & NbArandom1.ToString()
        Resultat2 = q(v) & NbArandom2.ToString()
        TextBox1.Text = "(" & Resultat1.ToString() & ") " & w(r).ToString() & " (" & Resultat2.ToString() & ")"

        If w(r) = "+" Then
            ' Int turns the signed text back into a number, so (-12) + (+7) stores "-5".
            TamponOk.Text = Int(Resultat1) + Int(Resultat2)
        ElseIf w(r) = "-" Then
            TamponOk.Text = Int(Resultat1) - Int(Resultat2)
        ElseIf w(r) = "x" Then
            TamponOk.Text = Int(Resultat1) * Int(Resultat2)
        ElseIf w(r) = ":" Then
            ' (-7) : (+3) gives -2.333..., which is stored as -2.33 using the current culture's
            ' decimal separator.
            TamponOk.Text = Math.Round(Resultat1.ToString() / Resultat2.ToString(), 2)
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = TamponOk.Text

        ' The comparison is plain text, so an entry must match exactly: "+5" does not match a
        ' stored "5".
        If Reponse.Text = TamponOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = False

        End If

        ' This test is the opposite of the one above, so exactly one branch runs.
        If Reponse.Text <> TamponOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = False

        End If


    End Sub
    'Permet de voir la suite après une première réponse de l'utilisateur
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        'Initalisation des différentes variables qui servirons à la génération des nombres
        Dim NbArandom1 As Integer
        ' These lines repeat the round setup from the load handler, so any change to how rounds
        ' are generated must be made in both places.
        Dim NbArandom2 As Integer
        Dim Resultat As Single
        Dim Resultat1 As String
        Dim Resultat2 As String

        'Contrôle du début
        Timer1.Start()
        Chrono.Text = "180"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        TamponOk.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""

        Randomize()

        Dim t(2) As String
        Dim u As Integer

        t(u + 0) = "-"
        t(u + 1) = "+"


        Dim v As Integer
        Dim q(2) As String

        q(v + 0) = "-"
        q(v + 1) = "+"

        Dim r As Integer
        Dim w(4) As String

        w(r + 0) = "-"
        w(r + 1) = "+"
        w(r + 2) = "x"
        w(r + 3) = ":"

        Randomize()

        'Génération des chiffres

        NbArandom1 = Int(50 * Rnd() + 0)
        NbArandom2 = Int(50 * Rnd() + 0) + 1
        u = u + 1
        u = Int(2 * Rnd() + 0)
        v = v + 1
        v = Int(2 * Rnd() + 0)
        r = r + 1
        r = Int(4 * Rnd() + 0)
        Resultat1 = t(u) & NbArandom1.ToString()
        Resultat2 = q(v) & NbArandom2.ToString()
        TextBox1.Text = "(" & Resultat1.ToString() & ") " & w(r).ToString() & " (" & Resultat2.ToString() & ")"

        If w(r) = "+" Then
            TamponOk.Text = Int(Resultat1) + Int(Resultat2)
        ElseIf w(r) = "-" Then
            TamponOk.Text = Int(Resultat1) - Int(Resultat2)
        ElseIf w(r) = "x" Then
            TamponOk.Text = Int(Resultat1) * Int(Resultat2)
        ElseIf w(r) = ":" Then
            TamponOk.Text = Math.Round(Resultat1.ToString() / Resultat2.ToString(), 2)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Le chrono avec le décompte des seconde et le -1 qui est passé en boucle
        Chrono.Text -= 1
        ' Chrono.Text is converted to a number for the decrement and for this test. At 0, the loss
        ' is shown with the failure image and TempsFini instead of TexteRater.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

        End If
    End Sub
End Class
