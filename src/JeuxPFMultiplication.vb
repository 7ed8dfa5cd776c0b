''' <summary>
''' Runs a timed multiplication drill on a form. The player picks a level in the Niveau list, two
''' random factors appear in TextBox1 and TextBox2, and a countdown starting at 60 runs in Chrono.
''' Choosing a level or pressing BtnOperation draws a new pair and clears the previous result,
''' BtnReponse checks the typed answer against the product, and Timer1_Tick counts down and marks
''' the round as lost at zero. The remaining time is kept only as the text of Chrono, which these
''' handlers read and write as a number. Disabling Reponse ends a round, so the answer can't be
''' edited until a new pair is drawn.
''' </summary>
Public Class JeuxPFMultiplication

    ''' <summary>
    ''' Hides every result and game control behind masquer until a level is chosen, so no problem is
    ''' shown before one exists.
    ''' </summary>
    Private Sub JeuxPFMultiplication_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        Dim NiveauSelection, Niveau1, Niveau2, Niveau3 As String
        NiveauSelection = "Choix"
        Niveau1 = "1"
        Niveau2 = "2"
        Niveau3 = "3"
        ' "Choix" sits at index 0 as a prompt, so indexes 1 to 3 match levels 1 to 3 in the
        ' handlers below.
        Niveau.Items.AddRange(New Object() {NiveauSelection, Niveau1, Niveau2, Niveau3})
        ' Selecting index 0 matches none of the level branches, so the form opens with no pair
        ' drawn and the timer stopped.
        Niveau.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Each branch restarts the countdown at 60 before drawing the pair, so switching level
    ''' mid-round starts a fresh round.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Niveau.SelectedIndexChanged
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "60"
            ' Reseeds Rnd from the system timer so each round gets a different pair.
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so level 1 factors run from 0
            ' to 9; for example Rnd = 0.537 gives Int(5.37) = 5.
            TextBox1.Text = Int(10 * (Rnd() + 0))
            TextBox2.Text = Int(10 * (Rnd() + 0))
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
            Chrono.Text = "60"
            Randomize()
            ' Level 2 scales by 100, giving factors from 0 to 99; Rnd = 0.537 gives 53.
            TextBox1.Text = Int(100 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0))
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
            Chrono.Text = "60"
            Randomize()
            ' Level 3 gives factors from 0 to 999, so products can reach 998001.
            TextBox1.Text = Int(1000 * (Rnd() + 0))
            TextBox2.Text = Int(1000 * (Rnd() + 0))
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
    ''' Recomputes the product from the two factor boxes on every click rather than storing it when
    ''' the pair is drawn.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = (Int(TextBox1.Text) * Int(TextBox2.Text))
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' The typed answer and the product are compared as text, so the answer must spell the
        ' product's digits exactly.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        ' This check and the one above are exact opposites, so each click shows exactly one
        ' outcome, and both stop the timer so time can't run out after an answer.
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
    ''' Draws a new pair at the current level; with "Choix" selected, nothing changes.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "60"
            Randomize()
            TextBox1.Text = Int(10 * (Rnd() + 0))
            TextBox2.Text = Int(10 * (Rnd() + 0))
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
            Chrono.Text = "60"
            Randomize()
            TextBox1.Text = Int(100 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0))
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
            Chrono.Text = "60"
            Randomize()
            TextBox1.Text = Int(1000 * (Rnd() + 0))
            TextBox2.Text = Int(1000 * (Rnd() + 0))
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

    ''' <summary>
    ''' Each tick of Timer1 removes one unit from Chrono; the tick length comes from the timer's own
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Converts Chrono's text to a number, subtracts one and writes the result back as text.
        Chrono.Text -= 1
        ' At zero the round counts as lost: the fail image and time-up text are shown and the
        ' answer box is locked.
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
