''' <summary>
''' Runs a click game in which three controls named zero1, zero2 and zero3 climb the form on each
''' Timer1 tick, and clicking one adds a point and drops it back near the bottom. Timer1 also shows
''' the time kept in heure, minute and seconde and passes those fields with prochaineSeconde to
''' AvancerHorloge. Timer2 closes the form and reports the score once any control rises past -60.
''' All three click handlers share the score field and shorten Timer1's interval at set scores, so
''' the climb speeds up.
''' </summary>
Public Class JeuxMF0
    Dim score As Integer
    Dim seconde, minute, heure As Integer
    Dim timedossier As Integer
    Dim prochaineSeconde As Date
    Dim chemin As String
    Dim Son = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\clique sur 0.wav")


    Private Sub JeuxMF0_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first clock step is due one second after the form loads.
        prochaineSeconde = Date.Now.AddSeconds(1)
        Timer1.Start()
        seconde = "0"
        minute = "0"
        heure = "0"
        TempsDuJeux.Text = "0"

        Son.play()


    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is set before AvancerHorloge runs, so the display lags the counters by one
        ' tick.
        TempsDuJeux.Text = heure.ToString & " . " & minute.ToString & " . " & seconde.ToString
        AvancerHorloge(prochaineSeconde, seconde, minute, heure)

        ' Each tick lifts every control 5 pixels, so a shorter Interval makes them climb faster.
        zero1.Top -= 5
        zero2.Top -= 5
        zero3.Top -= 5

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Or checks all three heights, so the first control above -60 ends the game.
        If zero1.Location.Y < -60 Or zero2.Location.Y < -60 Or zero3.Location.Y < -60 Then
            Me.Dispose()
            MsgBox("Tu as " & score.ToString & " point(s) en " & TempsDuJeux.Text)
        End If
    End Sub

    Private Sub zero1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zero1.Click
        Dim d, ct As Integer
        Randomize()
        ' d falls in 0 to 299 and ct in 0 to 49, so the control lands at an X from 10 to 309 and a
        ' Y from 400 to 449.
        d = Int((300 * Rnd()) + 0)
        ct = Int((50 * Rnd()) + 0)
        score = score + 1
        gains.Text = score
        zero1.Location = New Point(10 + d, 400 + ct)
        ' The score rises by one per click, so each exact value is reached once: 10 sets 70 ms, 30
        ' sets 50 ms and 50 sets 30 ms, which later scores keep.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub zero2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zero2.Click
        Dim d1, ct As Integer
        Randomize()
        d1 = Int((300 * Rnd()) + 0)
        ct = Int((50 * Rnd()) + 0)
        score = score + 1
        gains.Text = score
        zero2.Location = New Point(10 + d1, 400 + ct)
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub zero3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zero3.Click
        Dim d2, ct As Integer
        Randomize()
        d2 = Int((300 * Rnd()) + 0)
        ct = Int((50 * Rnd()) + 0)
        score = score + 1
        gains.Text = score
        zero3.Location = New Point(10 + d2, 400 + ct)
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole program, not just this form.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

End Class
