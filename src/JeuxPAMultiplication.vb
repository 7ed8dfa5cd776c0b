''' <summary>
''' A timed multiplication quiz: picking a level in Niveau draws two random operands, starts a
''' countdown from 60 and shows the answer buttons. Levels 1, 2 and 3 draw operands from 0–9, 0–99
''' and 0–999. BtnReponse writes the true product into ReponseOk and compares it with the player's
''' entry, while each Timer1 tick counts Chrono down and locks the answer box at zero. Chrono.Text
''' is the shared clock: the tick handler and the answer check both read it as a number.
''' BtnOperation draws a fresh question at the current level.
''' </summary>
Public Class JeuxPAMultiplication

    ''' <summary>
    ''' Hides every result and clock control and fills Niveau with a placeholder followed by the
    ''' three levels. Setting SelectedIndex to 0 raises SelectedIndexChanged, but no branch handles
    ''' index 0, so no question or countdown starts until a real level is chosen.
    ''' </summary>
    Private Sub JeuxPAMultiplication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        'chargement des trois niveaux multiplication pour un nombre donnée

        Dim ChoisirNiveau As String = "Choice"
        Dim Niveau1 As String = "1"
        Dim Niveau2 As String = "2"
        Dim Niveau3 As String = "3"

        'remplir le conteneur directement en codant

        Niveau.Items.AddRange(New String() {ChoisirNiveau, Niveau1, Niveau2, Niveau3})

        'Selectionne l'objet par defaut dans le conteneur

        Niveau.SelectedIndex = 0

    End Sub

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        ' Rnd returns a value in [0, 1), so Int(10 * Rnd()) gives 0 to 9. For example, 0.73
        ' becomes 7.3 and then 7. The "+ 0" leaves the value unchanged.
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "60"
            ' Randomize reseeds the generator from the system timer before each pair of operands
            ' is drawn.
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

        ' Same setup as level 1, but operands range from 0 to 99.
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
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Chrono.Visible = True

            'remplir la reponse
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Operands range from 0 to 999, so the product can reach 998001.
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
            Chrono.Visible = True
            'remplir la reponse
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The product is computed before the time-up check, so the solution is shown even after the
    ''' clock reaches zero. The comparison below is textual: for 6 × 7 the entry "42" matches, but "
    ''' 42" or "042" does not.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        'remplir la reponse
        ReponseOk.Text = Int(TextBox1.Text) * Int(TextBox2.Text)
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' Disabling Reponse allows only one attempt per question. BtnOperation or a level change
        ' re-enables it.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If


        ' This condition is the exact complement of the one above, so exactly one of the two
        ' outcomes is shown, and the clock stops either way.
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
    ''' Repeats the level setup with new operands and resets the countdown to 60. With the
    ''' placeholder selected, no branch runs.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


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
            'remplir la reponse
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
            'remplir la reponse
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
            'remplir la reponse
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Late binding converts "60" to a number, subtracts 1 and stores "59" back as text. At zero,
    ''' ImageRater and TempsFini are shown but TexteRater stays hidden, which tells a time-out apart
    ''' from a wrong answer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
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
