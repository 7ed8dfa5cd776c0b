' A subtraction drill. Choosing level 1 or 2 in Niveau, or pressing BtnOperation, builds two
' numbers whose difference is the answer, hides the old feedback and starts Timer1 from 180.
' BtnReponse puts the true difference into ReponseOk and shows the found or missed feedback.
' Timer1 counts Chrono down and, at zero, shows the time-up feedback and locks Reponse.
' Chrono.Text is the countdown state that both the timer and the answer button read.
Imports System.Media
Public Class MASoustraction
    Private chemin As String
    ''' <summary>
    ''' Son has no As clause, so it is Object and Play is bound late. Its path is built when the
    ''' form is constructed, before Load runs, from whatever chemin holds at that moment.
    ''' </summary>
    Private Son = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\selected a color and colors.wav")
    Private Sub MASoustraction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ImageRater.Visible = False
        Me.ImageTrouver.Visible = False
        Me.TexteRater.Visible = False
        Me.TexteTrouver.Visible = False
        Me.Chrono.Visible = False
        Me.TempsFini.Visible = False
        Me.masquer.Visible = True
        Me.BtnOperation.Visible = False
        Me.BtnReponse.Visible = False
        Me.Reponse.Enabled = True
        ' Index 0 is a placeholder that neither Niveau_SelectedIndexChanged nor BtnOperation_Click
        ' acts on. Selecting it here raises the change event without starting a round.
        Me.Niveau.Items.AddRange(New Object() {"Choice", "1", "2"})
        Me.Niveau.SelectedIndex = 0
        Me.Son.play
    End Sub

    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Niveau.SelectedIndexChanged
        If Niveau.SelectedIndex = 1 Then
            Me.Timer1.Start()
            Me.Chrono.Text = "180"
            Dim nb As Integer
            Dim nb1 As Integer
            Randomize()
            ' nb is 0 to 4 and nb1 is 5 to 9, so TextBox2 is never negative. The expected
            ' difference is 2 * nb, an even number from 0 to 8. For example, nb = 3 and nb1 = 7
            ' show 10 and 4, with answer 6.
            nb = Int(5 * (Rnd() + 0))
            nb1 = Int(5 * (Rnd() + 0)) + 5
            Me.TextBox1.Text = nb1 + nb
            Me.TextBox2.Text = nb1 - nb
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Reponse.Enabled = True
            Me.Chrono.Visible = True
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Me.Timer1.Start()
            Me.Chrono.Text = "180"
            Dim nb As Integer
            Dim nb1 As Integer
            Randomize()
            nb = Int(5 * (Rnd() + 0))
            ' Level 2 widens nb1 to 5 to 14, so the operands grow but the answer still ranges from
            ' 0 to 8.
            nb1 = Int(10 * (Rnd() + 0)) + 5
            Me.TextBox1.Text = nb1 + nb
            Me.TextBox2.Text = nb1 - nb
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Chrono.Visible = True
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If
    End Sub

    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        Me.ReponseOk.Text = (Int(Me.TextBox1.Text) - Int(Me.TextBox2.Text))
        ' After time-up the solution is shown, but the time-up result stays.
        If Me.Chrono.Text = 0 Then Exit Sub
        ' Text is compared as strings, so an answer such as "06" or " 6" counts as wrong even when
        ' its value is right.
        If Me.Reponse.Text = Me.ReponseOk.Text Then
            Me.Timer1.Stop()
            Me.ImageTrouver.Visible = True
            Me.TexteTrouver.Visible = True
            Me.ImageRater.Visible = False
            Me.TexteRater.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = False
        End If
        ' Neither Reponse nor ReponseOk changes between the two tests, so exactly one of these
        ' blocks runs.
        If Me.Reponse.Text <> Me.ReponseOk.Text Then
            Me.Timer1.Stop()
            Me.ImageRater.Visible = True
            Me.TexteRater.Visible = True
            Me.ImageTrouver.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This is the same round setup as the level handler, and with "Choice" selected the button
    ''' does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        If Niveau.SelectedIndex = 1 Then
            Me.Timer1.Start()
            Me.Chrono.Text = "180"
            Dim nb As Integer
            Dim nb1 As Integer
            Randomize()
            nb = Int(5 * (Rnd() + 0))
            nb1 = Int(5 * (Rnd() + 0)) + 5
            Me.TextBox1.Text = nb1 + nb
            Me.TextBox2.Text = nb1 - nb
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Reponse.Enabled = True
            Me.Chrono.Visible = True
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If
        If Niveau.SelectedIndex = 2 Then
            Me.Timer1.Start()
            Me.Chrono.Text = "180"
            Dim nb As Integer
            Dim nb1 As Integer
            Randomize()
            nb = Int(5 * (Rnd() + 0))
            nb1 = Int(10 * (Rnd() + 0)) + 5
            Me.TextBox1.Text = nb1 + nb
            Me.TextBox2.Text = nb1 - nb
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Chrono.Visible = True
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and written back; the time between ticks
        ' is set outside this class.
        Me.Chrono.Text -= 1
        ' On time-up, TexteRater stays hidden and TempsFini shows in its place.
        If Me.Chrono.Text = 0 Then
            Me.Timer1.Stop()
            Me.ImageRater.Visible = True
            Me.TempsFini.Visible = True
            Me.ImageTrouver.Visible = False
            Me.TexteTrouver.Visible = False
            Me.Reponse.Enabled = False
        End If
    End Sub

End Class
