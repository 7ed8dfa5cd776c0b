''' <summary>
''' Runs a timed division quiz on a form. The Niveau list picks one of three exercises: an exact
''' integer quotient, a quotient with remainder, or a decimal quotient rounded to three places.
''' Choosing a level or clicking BtnOperation puts a dividend in TextBox1 and a divisor in TextBox2,
''' clears the feedback and restarts Timer1 with Chrono at 120. Timer1_Tick counts Chrono down and
''' ends the round as a failure at zero. BtnReponse_Click works out the expected answers into
''' ReponseOk and ResteOk, compares them as text with what the player typed in Reponse and Reste,
''' stops the timer and shows success or failure. Chrono's text is both the on-screen countdown and
''' the counter, and BtnReponse_Click reads it to know whether time ran out.
''' </summary>
Public Class JeuxPFDivision

    ''' <summary>
    ''' Starts with only the level list and the masquer control visible, so no operation can be
    ''' drawn or answered until a level other than "Choix" is picked.
    ''' </summary>
    Private Sub JeuxPFDivision_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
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
        ResteOk.Visible = False
        Reste.Visible = False
        Reste.Enabled = True
        RaterReste.Visible = False
        Choix.Visible = False
        Choix.Visible = False
        Dim Division1 As String = "Choix"
        Dim Division2 As String = "Quotient entier"
        Dim Division3 As String = "Quotient entier et reste"
        Dim Division4 As String = "Quotient décimal"

        With Niveau
            .Items.AddRange(New Object() {Division1, Division2, Division3, Division4})
            ' Selecting index 0 raises SelectedIndexChanged, but that handler does nothing for
            ' index 0, so no timer starts at load.
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Each level branch draws a new operation and resets the whole display. Only here are Reste
    ''' and ResteOk shown or hidden; BtnOperation_Click leaves them as this handler set them. Going
    ''' back to index 0 changes nothing, so any running operation and timer keep going.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Dim nombreunefois As Integer
            ' A multiplier from 0 to 19 (Rnd is below 1) makes the dividend an exact multiple of
            ' the divisor. The expected quotient is then a whole number from 0 to 19.
            nombreunefois = Int(20 * (Rnd() + 0))
            ' The divisor runs from 1 to 100, so it is never zero. For example, Rnd = 0.42 gives
            ' Int(42) + 1 = 43, and a multiplier of 10 then gives a dividend of 430.
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            TextBox1.Text = TextBox2.Text * nombreunefois
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ResteOk.Visible = False
            Reste.Visible = False
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False
            Chrono.Visible = True

            ' Clearing the expected answers too means a stale solution from the previous operation
            ' is never compared against.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            ' The dividend runs from 0 to 9999 and need not be a multiple of the divisor, so a
            ' remainder is usually left.
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Only this level shows the remainder input and its expected value.
            ResteOk.Visible = True
            Reste.Visible = True
            RaterReste.Visible = False
            Choix.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If
        ' This level draws its numbers the same way as level 2 but hides the remainder fields,
        ' since a decimal answer is asked for.
        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ResteOk.Visible = False
            Reste.Visible = False
            RaterReste.Visible = False
            Choix.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' The expected values are computed before any level check, from the numbers currently shown in
    ''' TextBox1 and TextBox2.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Dim ReponseEntiereReste As Integer
        Dim Resteleader As Integer
        ' Int turns each text into a number, and the floating division is truncated toward zero.
        ' For example, 1234 / 57 = 21.649..., which gives 21.
        ReponseEntiereReste = Math.Truncate(Int(TextBox1.Text) / Int(TextBox2.Text))
        ' The remainder is dividend minus divisor times the truncated quotient. For example, 1234
        ' - 57 * 21 = 37.
        Resteleader = TextBox1.Text - TextBox2.Text * ReponseEntiereReste
        Dim ReponseDecimaleLeader As Double
        ' For 1234 / 57 this stores 21.649.
        ReponseDecimaleLeader = Math.Round(Int(TextBox1.Text) / Int(TextBox2.Text), 3)

        ' Answering while "Choix" is selected only shows the prompt to pick a level. None of the
        ' result branches below match index 0.
        If Niveau.SelectedIndex = 0 Then
            Choix.Visible = True


        End If
        If Niveau.SelectedIndex = 1 Then
            ' The dividend is an exact multiple here, so dividing the two texts gives a whole
            ' number, such as 430 / 43 giving "10".
            ReponseOk.Text = TextBox1.Text / TextBox2.Text
        End If

        If Niveau.SelectedIndex = 2 Then
            ReponseOk.Text = ReponseEntiereReste.ToString
            ResteOk.Text = Resteleader.ToString

        End If

        If Niveau.SelectedIndex = 3 Then
            ' Double.ToString formats with the current culture, so the player must type the same
            ' decimal separator and digits. The match is text equality, not numeric equality.
            ReponseOk.Text = ReponseDecimaleLeader.ToString
        End If
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' Answers are compared as strings, so "10" matches but "010" or "10.0" does not. Every
        ' branch that runs stops Timer1 and disables both inputs, which allows one attempt per
        ' operation; BtnOperation_Click starts a new one.
        If Niveau.SelectedIndex = 1 And Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

        ' Level 2 succeeds only when both the quotient and the remainder match their expected
        ' text.
        If Niveau.SelectedIndex = 2 And Reponse.Text = ReponseOk.Text And Reste.Text = ResteOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

        If Niveau.SelectedIndex = 3 And Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

        If Niveau.SelectedIndex = 1 And Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

        If Niveau.SelectedIndex = 2 And Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

        ' A correct quotient with a wrong remainder shows RaterReste and the failure image but not
        ' TexteRater. This sets it apart from a wrong quotient, handled just above.
        If Niveau.SelectedIndex = 2 And Reponse.Text = ReponseOk.Text And Reste.Text <> ResteOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
            RaterReste.Visible = True
        End If

        If Niveau.SelectedIndex = 3 And Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Draws a new operation for the current level like Niveau_SelectedIndexChanged, using the same
    ''' ranges. It does not touch Chrono.Visible, Reste.Visible or ResteOk.Visible, which stay as
    ''' the level change set them. At index 0 nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            Dim nombreunefois As Integer
            nombreunefois = Int(20 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Multiplying the divisor text by the multiplier converts it to a number, keeping the
            ' dividend exactly divisible.
            TextBox1.Text = TextBox2.Text * nombreunefois
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""
        End If
        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "120"
            Randomize()
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Each tick removes one from the number shown in Chrono. Starting from "120", time runs out
    ''' after 120 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and written back as text: "120" becomes
        ' "119".
        Chrono.Text -= 1
        ' Time running out shows the failure image with TempsFini rather than TexteRater, and it
        ' blocks further input. BtnReponse_Click can still reveal the solution afterwards.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

    End Sub
End Class
