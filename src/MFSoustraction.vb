' Runs a timed subtraction drill. Picking level 1 or 2 in Niveau, or clicking BtnOperation, does
' three things: it makes two numbers whose difference the user types into Reponse, restarts Timer1
' with 60 or 30 in Chrono, and hides the previous result. BtnReponse works out the expected
' difference and compares it as text with the typed answer. It then shows the success or failure
' controls, stops the timer and locks Reponse. Each Timer1 tick counts Chrono down, and reaching
' zero ends the round as missed. The tick handler and the answer check share Chrono's text as
' their state.
Imports System.Media

Public Class MFSoustraction
    Dim chemin As String
    ''' <summary>
    ''' Son has no declared type, so it is Object and its play call is late bound; its path is
    ''' chemin joined to the literal.
    ''' </summary>
    Dim Son = New SoundPlayer(chemin + "\SYVEBEX\Audio\MOTS FRANCAIS\choisi un niveau et calcule.wav")

    ''' <summary>
    ''' Setting SelectedIndex to 0 raises SelectedIndexChanged, but that handler acts only on
    ''' indexes 1 and 2, so no question starts until a level is picked.
    ''' </summary>
    Private Sub MFSoustraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False : ImageTrouver.Visible = False
        TexteRater.Visible = False : TexteTrouver.Visible = False : Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Visible = False : BtnReponse.Visible = False : Reponse.Enabled = True
        Dim Choix As String = "Choix"
        Dim Niveau1 As String = "1"
        Dim Niveau2 As String = "2"
        Niveau.Items.AddRange(New String() {Choix, Niveau1, Niveau2})
        Niveau.SelectedIndex = 0
        Son.play()
    End Sub

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "60"
            Dim nbre1 As Integer, nbre2 As Integer
            Randomize()
            ' nbre1 is 0 to 4 and nbre2 is 5 to 9, so the shown numbers are 5 to 13 and 1 to 9,
            ' and their difference is always 2 × nbre1, an even value from 0 to 8; for example
            ' nbre1 = 3 and nbre2 = 7 give 10 − 4 = 6.
            nbre1 = Int(5 * (Rnd() + 0))
            nbre2 = Int(5 * (Rnd() + 0)) + 5
            TextBox1.Text = CStr(nbre2 + nbre1)
            TextBox2.Text = CStr(nbre2 - nbre1)
            ImageRater.Visible = False : ImageTrouver.Visible = False
            TexteRater.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True : BtnReponse.Visible = True : Reponse.Enabled = True
            Chrono.Visible = True : ReponseOk.Text = "" : Reponse.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "30"
            Dim nbre1 As Integer, nbre2 As Integer
            Randomize()
            nbre1 = Int(5 * (Rnd() + 0))
            ' Level 2 widens nbre2 to 5–14, so the numbers reach 18 and 14, while the difference
            ' is still 2 × nbre1.
            nbre2 = Int(10 * (Rnd() + 0)) + 5
            TextBox1.Text = CStr(nbre2 + nbre1)
            TextBox2.Text = CStr(nbre2 - nbre1)
            ImageRater.Visible = False : ImageTrouver.Visible = False
            TexteRater.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True : BtnReponse.Visible = True : Chrono.Visible = True
            ReponseOk.Text = "" : Reponse.Text = ""
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Int(TextBox1.Text) - Int(TextBox2.Text)
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' The check compares text, so an answer such as "06" or an empty box counts as wrong;
        ' exactly one of the two blocks runs because neither changes the compared texts.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True : TexteTrouver.Visible = True
            ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False
            Reponse.Enabled = False
        End If

        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True : TexteRater.Visible = True
            ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Repeats the level setup for a new question; choosing the already selected level again in
    ''' Niveau does not raise SelectedIndexChanged.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "60"
            Dim nbre1 As Integer, nbre2 As Integer
            Randomize()
            nbre1 = Int(5 * (Rnd() + 0))
            nbre2 = Int(5 * (Rnd() + 0)) + 5
            TextBox1.Text = CStr(nbre2 + nbre1)
            TextBox2.Text = CStr(nbre2 - nbre1)
            ImageRater.Visible = False : ImageTrouver.Visible = False
            TexteRater.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True : BtnReponse.Visible = True : Reponse.Enabled = True
            Chrono.Visible = True : ReponseOk.Text = "" : Reponse.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "30"
            Dim nbre1 As Integer, nbre2 As Integer
            Randomize()
            nbre1 = Int(5 * (Rnd() + 0))
            nbre2 = Int(10 * (Rnd() + 0)) + 5
            TextBox1.Text = CStr(nbre2 + nbre1)
            TextBox2.Text = CStr(nbre2 - nbre1)
            ImageRater.Visible = False : ImageTrouver.Visible = False
            TexteRater.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True : BtnReponse.Visible = True : Chrono.Visible = True
            ReponseOk.Text = "" : Reponse.Text = ""
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and stored back as text; from "60" it
        ' reaches "0" after 60 ticks.
        Chrono.Text -= 1
        ' A time-up shows ImageRater and TempsFini but not TexteRater, which marks it apart from a
        ' wrong answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True : TempsFini.Visible = True : ImageTrouver.Visible = False
            TexteTrouver.Visible = False : Reponse.Enabled = False
        End If
    End Sub


End Class
