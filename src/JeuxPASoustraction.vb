''' <summary>
''' Runs a timed subtraction drill. Choosing a level in Niveau, or pressing BtnOperation, draws
''' random integers A and B, shows two numbers derived from them in TextBox1 and TextBox2, and
''' starts Timer1 with Chrono at 180. BtnReponse works out the expected difference into ReponseOk,
''' compares it with the player's Reponse and shows the found or missed indicators. Timer1_Tick
''' counts Chrono down and locks Reponse when it reaches 0. Chrono's text is the shared countdown,
''' read as a number by both the tick handler and the answer check.
''' </summary>
Public Class JeuxPASoustraction

    Private Sub JeuxPASoustraction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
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
        Dim Niv = "Choise"
        Dim Niv1 = "1"
        Dim Niv2 = "2"
        Dim Niv3 = "3"
        Niveau.Items.AddRange(New String(3) {Niv, Niv1, Niv2, Niv3})
        ' Selecting index 0 raises SelectedIndexChanged, but no branch there handles index 0, so
        ' loading the form starts no round and no countdown.
        Niveau.SelectedIndex = 0
    End Sub
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Niveau.SelectedIndexChanged

        ' Each level branch is repeated in BtnOperation_Click, so a change to one level's ranges
        ' has to be made in both places.
        If (Niveau.SelectedIndex = 1) Then
            Timer1.Start()
            Chrono.Text = "180"

            Dim A As Integer
            Dim B As Integer

            Randomize()

            ' Rnd returns a value in [0,1) and Int truncates it, so level 1 draws A from 0 to 9
            ' and B from 10 to 59.
            A = Int(10 * (Rnd() + 0))
            B = (Int(50 * (Rnd() + 0)) + 10)

            ' The two shown numbers always differ by 2A. With A = 4 and B = 30, the boxes show 34
            ' and 26, and the answer is 8.
            TextBox1.Text = B + A
            TextBox2.Text = B - A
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

        If (Niveau.SelectedIndex = 2) Then
            Timer1.Start()
            Chrono.Text = "180"

            Dim A As Integer
            Dim B As Integer

            Randomize()

            ' Level 2 draws A from 0 to 49 and B from 50 to 1049, which gives answers from 0 to
            ' 98.
            A = Int(50 * (Rnd() + 0))
            B = (Int(1000 * (Rnd() + 0)) + 50)

            TextBox1.Text = B + A
            TextBox2.Text = B - A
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

        If (Niveau.SelectedIndex = 3) Then
            Timer1.Start()
            Chrono.Text = "180"

            Dim A As Integer
            Dim B As Integer

            Randomize()

            A = (Int(50 * (Rnd() + 0)) + 50)
            B = (Int(10000 * (Rnd() + 0)) + 100)

            ' Adding 3A makes the difference 4A, which lies between 200 and 396. With A = 60 and B
            ' = 500, the boxes show 680 and 440, and the answer is 240.
            TextBox1.Text = B + (A * 3)
            TextBox2.Text = B - A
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

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is recomputed from the displayed texts, so it always matches what
        ' the boxes show.
        ReponseOk.Text = Int(CObj(TextBox1.Text)) - Int(CObj(TextBox2.Text))
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' The comparison is on text, so an answer such as "08" for 8 counts as missed. Exactly one
        ' of the two blocks runs, since neither changes the compared texts.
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
    ''' Starts a new round at the selected level and does nothing at index 0. Unlike the level
    ''' handler, it leaves Chrono's visibility unchanged.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"

            Dim A As Integer
            Dim B As Integer

            Randomize()

            A = Int(10 * (Rnd() + 0))
            B = (Int(50 * (Rnd() + 0)) + 10)

            TextBox1.Text = B + A
            TextBox2.Text = B - A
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

            Dim A As Integer
            Dim B As Integer

            Randomize()

            A = Int(50 * (Rnd() + 0))
            B = (Int(1000 * (Rnd() + 0)) + 50)

            TextBox1.Text = B + A
            TextBox2.Text = B - A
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

            Dim A As Integer
            Dim B As Integer

            Randomize()

            A = (Int(50 * (Rnd() + 0)) + 50)
            B = (Int(10000 * (Rnd() + 0)) + 100)

            TextBox1.Text = B + (A * 3)
            TextBox2.Text = B - A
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

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decremented and written back, so it must stay
        ' numeric. A round lasts 180 ticks.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' On time-up only the missed picture and TempsFini appear, not TexteRater. Reponse
            ' stays disabled until a new round enables it again.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub
End Class
