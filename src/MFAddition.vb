''' <summary>
''' A timed addition drill: picking a level in Niveau or pressing BtnOperation starts a 60-step
''' countdown in Chrono and puts two random operands in TextBox1 and TextBox2, whose range grows
''' with the level. Timer1 lowers Chrono each tick and, at zero, shows the time-up result and locks
''' Reponse. BtnReponse writes the true sum into ReponseOk, compares it with the typed answer, stops
''' the timer and shows either the success or the failure image and text. Chrono's text is the state
''' the handlers share, so it must always hold a number.
''' </summary>
Public Class MFAddition

    Dim chemin As String
    ''' <summary>
    ''' Declared As Object, so the Play call in the Load handler is late-bound.
    ''' </summary>
    Dim Son As Object = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\choisi un niveau et calcule.wav")
    ''' <summary>
    ''' Starts with the answer controls, result images and countdown hidden and masquer shown, so
    ''' nothing can be answered until a level is chosen.
    ''' </summary>
    Private Sub MFAddition_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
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

        Dim Choix, Niveau_1, Niveau_2, Niveau_3 As String

        Choix = "Choix"
        Niveau_1 = "1"
        Niveau_2 = "2"
        Niveau_3 = "3"

        Niveau.Items.AddRange(New String() {Choix, Niveau_1, Niveau_2, Niveau_3})

        ' Index 0 is the "Choix" placeholder; setting it raises SelectedIndexChanged, but that
        ' handler acts only on indexes 1 to 3, so no round starts yet.
        Niveau.SelectedIndex = 0

        ' SoundPlayer.Play plays on another thread, so the form keeps loading while the prompt is
        ' heard.
        Son.play()

    End Sub

    ''' <summary>
    ''' Each level index sets the operand bound: 1 gives 10, 2 gives 20, 3 gives 30. The rest of the
    ''' setup is the same for every level.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "60"
            ' Reseeds Rnd from the system timer so each round draws new numbers.
            Randomize()
            ' Rnd returns values from 0 up to but not including 1, so Int(10 * Rnd) gives 0 to 9;
            ' for example, 0.87 becomes 8.7 and then 8.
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

            ' Clears the previous sum and answer so the new round shows neither.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "60"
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
            Chrono.Text = "60"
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

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' The texts are converted to numbers and added, and the sum is stored back as text; for
        ' example, "7" and "5" give "12".
        ReponseOk.Text = (Int(TextBox1.Text) + Int(TextBox2.Text))
        ' After time-up the solution is shown, but the time-up result stays.
        If (Chrono.Text = 0) Then Exit Sub
        ' This is a string comparison, so an answer of "012" or " 12" counts as wrong for a sum of
        ' "12". The two conditions are opposites, so exactly one branch runs.
        If (Reponse.Text = ReponseOk.Text) Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

        End If
        If (Reponse.Text <> ReponseOk.Text) Then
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
    ''' Deals a new pair at the current level and restarts the countdown; it uses the same setup as
    ''' the level handler.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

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
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "60"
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
            Chrono.Text = "60"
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

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The text is read as a number, lowered by one and written back, so "60" reaches "0" after
        ' 60 ticks. The real duration depends on Timer1's Interval.
        Chrono.Text -= 1
        ' At zero Reponse is disabled, so no answer can be typed. BtnReponse still reveals the sum
        ' but leaves this time-up display in place.
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If

    End Sub
End Class
