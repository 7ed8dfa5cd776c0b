''' <summary>
''' Timed drill in decimal arithmetic. Niveau picks addition, subtraction or multiplication, and
''' Operation draws two numbers with one decimal, resets Chrono to 120 and starts Timer1, whose
''' ticks count Chrono down to 0 and then lock the answer box. BtnReponse computes the result from
''' the two text boxes and shows it in ReponseOk. If time remains, it also stops the timer and
''' compares the result with the typed answer as text.
''' </summary>
Public Class JeuxPFDecimaux

    Private Sub JeuxPFDecimaux_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Visible = False
        BtnReponse.Visible = False
        Reponse.Enabled = True
        Choix.Visible = False
        Dim Decimaux1 As String = "Choix"
        Dim Decimaux2 As String = "Addition"
        Dim Decimaux3 As String = "Soustraction"
        Dim Decimaux4 As String = "Multiplication"

        With Niveau
            .Items.AddRange(New Object() {Decimaux1, Decimaux2, Decimaux3, Decimaux4})
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        ' Index 0 is the Choix heading, and choosing it, including the selection made in Load,
        ' draws nothing.
        If Niveau.SelectedIndex > 0 Then
            Operation()
        End If
    End Sub

    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        If Niveau.SelectedIndex > 0 Then
            Operation()
        End If
    End Sub

    'Une nouvelle opération : deux nombres à un chiffre après la virgule
    Private Sub Operation()
        Timer1.Start()
        Chrono.Text = "120"
        Randomize()
        ' Rnd is in [0,1), so Int(1000*Rnd) is 0 to 999 and the number is 0.0 to 99.9; for
        ' example, 0.43217 gives 432, then 43.2.
        Dim nombre1 As Double = CDbl(Int(1000 * (Rnd() + 0))) / 10
        Dim nombre2 As Double = CDbl(Int(1000 * (Rnd() + 0))) / 10
        If Niveau.SelectedIndex = 1 Then
            Label1.Text = "+"
        End If
        If Niveau.SelectedIndex = 2 Then
            Label1.Text = "-"
            ' Swapping keeps the first number the larger, so the difference is never negative.
            If nombre2 > nombre1 Then
                Dim tampon As Double = nombre1
                nombre1 = nombre2
                nombre2 = tampon
            End If
        End If
        If Niveau.SelectedIndex = 3 Then
            Label1.Text = "x"
            ' The multiplier is redrawn with 100, giving 0.0 to 9.9; for example, 0.57 gives 57,
            ' then 5.7.
            nombre2 = CDbl(Int(100 * (Rnd() + 0))) / 10
        End If
        TextBox1.Text = nombre1.ToString
        TextBox2.Text = nombre2.ToString
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Choix.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Dim ReponseDecimale As Double
        If Niveau.SelectedIndex = 0 Then
            Choix.Visible = True
            Exit Sub
        End If
        If Niveau.SelectedIndex = 1 Then
            ' Reading the text boxes back uses the same culture that ToString used to fill them.
            ReponseDecimale = CDbl(TextBox1.Text) + CDbl(TextBox2.Text)
        End If
        If Niveau.SelectedIndex = 2 Then
            ReponseDecimale = CDbl(TextBox1.Text) - CDbl(TextBox2.Text)
        End If
        If Niveau.SelectedIndex = 3 Then
            ReponseDecimale = CDbl(TextBox1.Text) * CDbl(TextBox2.Text)
        End If
        ' Le résultat est comparé comme texte, avec le séparateur décimal du système.
        ReponseOk.Text = Math.Round(ReponseDecimale, 2).ToString
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' Stopping the timer freezes Chrono, and disabling Reponse keeps the answer fixed until
        ' Operation re-enables it.
        Timer1.Stop()
        Reponse.Enabled = False
        TempsFini.Visible = False
        ' Only an exact text match counts: for example, 43.2 x 5.7 rounds to 246.24, and an answer
        ' typed as 246.240 or with the other decimal separator is marked wrong.
        If Reponse.Text = ReponseOk.Text Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
        Else
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decremented and written back; Operation resets
        ' it to 120.
        Chrono.Text -= 1
        ' At zero only ImageRater and TempsFini show, not TexteRater, and Reponse is locked, so
        ' BtnReponse can only reveal the solution.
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
