''' <summary>
''' Runs a timed arithmetic drill on a form. Picking a level in Niveau, or pressing BtnOperation,
''' draws two random numbers, shows their sum and difference in TextBox1 and TextBox2, and restarts
''' a 120 count in Chrono that Timer1 drives. The expected answer is never stored: BtnReponse
''' recomputes it as TextBox1 minus TextBox2. A round ends when Chrono reaches zero or when the
''' first answer is checked, and Reponse stays locked until a new question is drawn.
''' </summary>
Public Class JeuxPFSoustraction

    Private Sub JeuxPFSoustraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        'Limitation du niveau d'apprentissage
        Niveau.Items.AddRange(New String() {"Choix", "1", "2", "3"})
        ' Setting SelectedIndex to 0 raises Niveau_SelectedIndexChanged. That handler does nothing
        ' for the placeholder "Choix" because only indices 1 to 3 are handled, so the form keeps
        ' its hidden state until a real level is picked.
        Niveau.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' On each level the second number is always larger than the first: 10–59 over 0–9 on level 1,
    ''' 50–1049 over 0–49 on level 2, and 100–10099 over 50–99 on level 3. This keeps TextBox2
    ''' positive. The reset that follows matches BtnOperation_Click, so both handlers must change
    ''' together.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        'Variable simple
        Dim Var1 As Integer
        Dim Var2 As Integer

        'Variable difficile
        Dim Var1Difficile As Integer
        Dim Var2Difficile As Integer

        'Variable très difficile
        Dim Var1TresDifficile As Integer
        Dim Var2TresDifficile As Integer

        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            ' Example: Var1 = 4 and Var2 = 30 show 34 and 26, so the expected answer is 2 × 4 = 8.
            Var1 = Int(10 * (Rnd() + 0))
            Var2 = Int(50 * (Rnd() + 0)) + 10
            TextBox1.Text = Var2 + Var1
            TextBox2.Text = Var2 - Var1
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Var1Difficile = Int(50 * (Rnd() + 0))
            Var2Difficile = Int(1000 * (Rnd() + 0)) + 50
            TextBox1.Text = Var2Difficile + Var1Difficile
            TextBox2.Text = Var2Difficile - Var1Difficile
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Var1TresDifficile = Int(50 * (Rnd() + 0)) + 50
            Var2TresDifficile = Int(10000 * (Rnd() + 0)) + 100
            ' Only the first display adds three times Var1TresDifficile, so the answer is 4 ×
            ' Var1TresDifficile, between 200 and 396. For example, 60 and 500 show 680 and 440,
            ' and the answer is 240.
            TextBox1.Text = Var2TresDifficile + (Var1TresDifficile * 3)
            TextBox2.Text = Var2TresDifficile - (Var1TresDifficile)
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The solution is rebuilt from the numbers on screen, so it always matches the question
        ' being shown, and ReponseOk displays it after every check.
        ReponseOk.Text = (Int(CObj(TextBox1.Text))) - (Int(CObj(TextBox2.Text)))
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' Texts are compared, so a typed answer matches only when it is written exactly like the
        ' computed number, with no spaces or leading zeros. Exactly one of the two branches runs,
        ' and both stop Timer1 and disable Reponse, so each question takes one answer.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Draws a fresh question for the level already chosen, using the same ranges as
    ''' Niveau_SelectedIndexChanged. It does not touch Chrono's visibility, which is already shown
    ''' because this button only becomes visible after a level is selected.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'Variable simple
        Dim Var1 As Integer
        Dim Var2 As Integer

        'Variable difficile
        Dim Var1Difficile As Integer
        Dim Var2Difficile As Integer

        'Variable très difficile
        Dim Var1TresDifficile As Integer
        Dim Var2TresDifficile As Integer

        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Var1 = Int(10 * (Rnd() + 0))
            Var2 = Int(50 * (Rnd() + 0)) + 10
            TextBox1.Text = Var2 + Var1
            TextBox2.Text = Var2 - Var1
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Var1Difficile = Int(50 * (Rnd() + 0))
            Var2Difficile = Int(1000 * (Rnd() + 0)) + 50
            TextBox1.Text = Var2Difficile + Var1Difficile
            TextBox2.Text = Var2Difficile - Var1Difficile
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Var1TresDifficile = Int(50 * (Rnd() + 0)) + 50
            Var2TresDifficile = Int(10000 * (Rnd() + 0)) + 100
            TextBox1.Text = Var2TresDifficile + (Var1TresDifficile * 3)
            TextBox2.Text = Var2TresDifficile - (Var1TresDifficile)
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text, and the subtraction converts it to a number and back. It
        ' is always set to "120" before Timer1 starts, so it is numeric here.
        Chrono.Text -= 1
        ' At zero the round is lost: the lost image and the time-up message appear, and Reponse is
        ' locked. After that, BtnReponse only reveals the solution.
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
