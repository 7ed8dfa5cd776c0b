''' <summary>
''' Runs a timed addition game. Choosing a level in Niveau, or pressing BtnOperation, draws two
''' random operands sized by that level. It also clears the previous result and resets the Chrono
''' countdown to 180. Timer1 lowers Chrono by one on each tick; at zero it shows the time-up result
''' and locks the answer box. BtnReponse puts the true sum in ReponseOk, compares it as text with
''' the player's answer, then stops the timer and shows either the found or the missed result.
''' Chrono's text is the countdown state that all these handlers reset or read.
''' </summary>
Public Class JeuxPAAddition
    ''' <summary>
    ''' Hides every result and game control except masquer, so nothing can be answered until a real
    ''' level is picked from the list.
    ''' </summary>
    Private Sub JeuxPAAddition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Dim Choix As String = "Choice"
        Dim Facile As String = "1"
        Dim Moyen As String = "2"
        Dim Difficile As String = "3"
        Niveau.Items.AddRange(New Object() {Choix, Facile, Moyen, Difficile})
        ' Selecting index 0 raises SelectedIndexChanged, but no branch there handles 0, so no
        ' round starts at load.
        Niveau.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The three branches differ only in the operand multiplier. Because Rnd is below 1 and Int
    ''' truncates, index 1 gives operands 0 to 24, index 2 gives 0 to 9999 and index 3 gives 0 to
    ''' 999999.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            ' Reseeds from the system timer so each round draws a fresh pair.
            Randomize()
            ' For example, Rnd() returning 0.5 gives Int(12.5), which is 12.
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
            Chrono.Text = "180"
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
            Chrono.Text = "180"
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


    ''' <summary>
    ''' The answer is compared with the sum as text, so "012" entered for 12 counts as missed.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The sum is filled in before the time check, so after time-up the correct total is still
        ' displayed.
        ReponseOk.Text = (Int(TextBox1.Text) + Int(TextBox2.Text))
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' This check and the next are complementary, so exactly one runs; each stops the timer and
        ' disables Reponse, ending the round.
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
    ''' Draws a new pair for the currently selected level, with the same ranges as a level change;
    ''' with the placeholder selected, nothing happens. Chrono visibility is left as the level
    ''' choice set it.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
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
            Chrono.Text = "180"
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
            Chrono.Text = "180"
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
        ' The text is converted to a number, decremented and written back, so a fresh round
        ' reaches 0 after 180 ticks.
        Chrono.Text -= 1
        ' Stopping the timer here keeps Chrono at 0, which is the value BtnReponse tests to leave
        ' the time-up result in place.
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
