' Runs a timed addition quiz. Choosing a level in Niveau, or clicking BtnOperation, draws two
' random operands, resets Chrono to 180 and starts Timer1, whose ticks count Chrono down.
' BtnReponse writes the true sum into ReponseOk and compares it as text with Reponse, showing
' ImageTrouver and TexteTrouver on a match or ImageRater and TexteRater otherwise. Reaching zero
' first shows ImageRater with TempsFini instead. Every ending disables Reponse, so a new draw is
' needed before answering again.
Imports System.Media

Public Class MAAddition
    Dim chemin As String
    ''' <summary>
    ''' Declared without As, so Son is an Object and Son.play() in the load handler is a late-bound
    ''' call; the path is built once, when the form instance is created.
    ''' </summary>
    Dim Son = New Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\selected a color and colors.wav")
    Private Sub MAAddition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Until a level is picked, only masquer is shown and the result, timer and button controls
        ' stay hidden.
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
        Dim Levl1 As String = "1"
        Dim Levl2 As String = "2"
        Dim Levl3 As String = "3"

        Niveau.Items.AddRange(New String(3) {Choix, Levl1, Levl2, Levl3})
        ' Setting index 0 raises SelectedIndexChanged, but that handler acts only on indexes 1 to
        ' 3, so the hidden state set above is kept.
        Niveau.SelectedIndex = 0

        Son.play()

    End Sub

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged

        ' The levels differ only in operand range: Rnd returns values in [0, 1), so Int(10 *
        ' Rnd()) gives 0 to 9, level 2 gives 0 to 19 and level 3 gives 0 to 29; at level 1 the
        ' largest sum is 9 + 9 = 18.
        If Niveau.SelectedIndex = 1 Then
            ' Starting Timer1 during a round leaves it running while Chrono goes back to 180, so
            ' changing level mid-round restarts the countdown.
            Timer1.Start()
            Chrono.Text = "180"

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

            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        If Niveau.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"

            Randomize()
            TextBox1.Text = Int(20 * (Rnd() + 0))
            TextBox2.Text = Int(20 * (Rnd() + 0))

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
            TextBox1.Text = Int(30 * (Rnd() + 0))
            TextBox2.Text = Int(30 * (Rnd() + 0))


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
        ' Int turns each operand text into a number before adding, e.g. "7" and "5" give 12, so
        ' the solution is shown before any check and stays visible.
        ReponseOk.Text = Int(TextBox1.Text) + Int(TextBox2.Text)
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = CType(0, Double) Then Exit Sub

        ' This is a string comparison, so "012" or an answer with spaces does not match "12".
        ' Neither branch changes the compared texts, so exactly one of the two runs.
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
    ''' Draws a new problem at the level already selected, with the same steps as the Niveau
    ''' handler; with index 0 none of the branches runs.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"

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

            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        If Niveau.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"

            Randomize()
            TextBox1.Text = Int(20 * (Rnd() + 0))
            TextBox2.Text = Int(20 * (Rnd() + 0))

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
            TextBox1.Text = Int(30 * (Rnd() + 0))
            TextBox2.Text = Int(30 * (Rnd() + 0))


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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and written back as text; from 180 it
        ' reaches 0 on the 180th tick.
        Chrono.Text -= 1

        ' The text is compared numerically with 0. On time-up TexteRater stays hidden and
        ' TempsFini is shown beside ImageRater; BtnReponse then tests the same zero and only
        ' reveals the sum.
        If Chrono.Text = CType(0, Double) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False


        End If


    End Sub
End Class
