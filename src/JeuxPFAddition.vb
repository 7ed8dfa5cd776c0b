''' <summary>
''' A timed addition quiz form. Choosing level 1, 2 or 3 in Niveau, or clicking BtnOperation, draws
''' two random operands into TextBox1 and TextBox2 and restarts a 120-tick countdown kept as text in
''' Chrono. Timer1_Tick lowers that text on each tick. At zero it stops the timer, shows the time-up
''' visuals and locks Reponse. BtnReponse writes the true sum into ReponseOk and compares it with
''' the player's entry to show the found or missed visuals. masquer stays visible until a level is
''' picked.
''' </summary>
Public Class JeuxPFAddition

    Private Sub JeuxPFAddition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

        ' Index 0 holds the "Choix" placeholder. Selecting it below does raise
        ' SelectedIndexChanged, but no branch there handles index 0, so no round starts until the
        ' player picks a real level.
        Dim aChange1, achange2, achange3, achange4 As String


        aChange1 = "Choix"
        achange2 = "1"
        achange3 = "2"
        achange4 = "3"

        Niveau.Items.AddRange(New Object() {aChange1, achange2, achange3, achange4})
        Niveau.SelectedIndex = 0

    End Sub

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged

        ' The three branches differ only in operand range. Each one resets the countdown, hides
        ' every result visual and clears both the typed answer and the shown solution, so an
        ' earlier round leaves nothing on screen.
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(25 * Rnd()) gives 0 to 24. For example, 0.73
            ' gives 18.25, which becomes 18. Level 2 gives 0 to 9999 and level 3 gives 0 to
            ' 999999. Adding 0 changes nothing.
            TextBox1.Text = Int(25 * (Rnd() + 0))
            TextBox2.Text = Int(25 * (Rnd() + 0))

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
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(10000 * (Rnd() + 0))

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
            TextBox1.Text = Int(1000000 * (Rnd() + 0))
            TextBox2.Text = Int(1000000 * (Rnd() + 0))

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

        ' The operands are converted from text and added. This runs before the time-up check, so
        ' the solution is filled in whether or not time has run out.
        ReponseOk.Text = Int(TextBox1.Text) + Int(TextBox2.Text)
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' The check compares strings, not numbers. An entry of "07" for a sum of 7, or one with
        ' stray spaces, does not match and falls into the missed branch below.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        ' This condition is the exact opposite of the one above, so exactly one branch runs.
        ' Either branch stops the timer and disables Reponse, which ends the round.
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
    ''' Draws a fresh pair at the current level without touching the Niveau list. With the
    ''' placeholder selected, nothing happens. Unlike the Niveau handler, it leaves Chrono's
    ''' visibility as it already is.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            TextBox1.Text = Int(25 * (Rnd() + 0))
            TextBox2.Text = Int(25 * (Rnd() + 0))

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
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(10000 * (Rnd() + 0))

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
            TextBox1.Text = Int(1000000 * (Rnd() + 0))
            TextBox2.Text = Int(1000000 * (Rnd() + 0))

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
        ' The text is converted to a number, decreased by one and written back, so "120" becomes
        ' "119".
        Chrono.Text -= 1
        ' The timer stops as soon as the count reaches 0, so it never goes negative. Time-up shows
        ' ImageRater with TempsFini but leaves TexteRater hidden.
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
