' Runs a click game in which three targets (un1, un2, un3) and three penalty labels rise five
' pixels per Timer1 tick from a random start near the bottom of the form. Clicking a target adds a
' point and sends it back down; clicking a label takes a point away, beeps and sends it back down.
' Certain scores shorten Timer1's interval, so everything rises faster. Timer2 watches positions:
' labels that leave the top are simply respawned, but a target that leaves the top ends the game
' with a message giving the score and elapsed time. The score, the clock counters and the
' next-second deadline are fields shared by all the handlers.
Imports System.Media
Public Class JeuxMA1
    Dim chemin As String
    Dim score As Integer
    Dim seconde As Integer
    Dim minute As Integer
    Dim heure As Integer
    Dim timedossier As Integer
    Dim prochaineSeconde As Date
    Private Sub JeuxMA1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting Timer1 before the counters are reset is harmless, because timer ticks arrive on
        ' the UI thread and cannot run until Load returns.
        Timer1.Start()

        seconde = "0"
        minute = "0"
        heure = "0"
        ' The first second ends one second after loading; AvancerHorloge is given this deadline
        ' together with the three counters.
        prochaineSeconde = Date.Now.AddSeconds(1)

        TempsDuJeux.Text = "0"


        ' SoundPlayer.Play returns at once while the sound keeps playing.
        Son.Play()

    End Sub
    ''' <summary>
    ''' Declared without a type, so Son is an Object and Play is late-bound; it is built when the
    ''' form is constructed, before Load runs, from whatever chemin holds at that moment.
    ''' </summary>
    Dim Son = New Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\click on 1.wav")
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is written before the increment, so the display lags one tick. Timer1 ticks
        ' every 100 ms by default, then 70, 50 or 30; the clock counts seconds of real time.
        TempsDuJeux.Text = heure.ToString & " . " & minute.ToString & " . " & seconde.ToString

        AvancerHorloge(prochaineSeconde, seconde, minute, heure)
        ' At the default 100 ms interval, a target starting at y=400 needs 93 ticks (about 9.3 s)
        ' to pass y=-60; at 30 ms this takes about 2.8 s.
        un1.Top -= 5
        un2.Top -= 5
        un3.Top -= 5
        Label1.Top -= 5
        Label2.Top -= 5
        Label3.Top -= 5
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Or evaluates all three tests, and any single target escaping past y=-60 ends the game.
        If un1.Location.Y < -60 Or un2.Location.Y < -60 Or un3.Location.Y < -60 Then
            Dispose()
            MsgBox("You have " & score.ToString & " point(s) into " & TempsDuJeux.Text)

        End If

        ' An escaping label costs no point; it is only moved back to the bottom.
        If Label1.Location.Y < -60 Then
            Randomize()
            Dim x1 As Integer
            ' Int(300*Rnd()) gives 0 to 299 and Int(50*Rnd()) gives 0 to 49, so the new position
            ' lies at x 10–309, y 400–449; a Rnd of 0.5 gives x1=150 and X=160.
            x1 = Int(300 * Rnd() + 0)
            Dim y1 As Integer
            y1 = Int(50 * Rnd() + 0)
            Label1.Location = New Point(10 + x1, 400 + y1)
        End If

        If Label2.Location.Y < -60 Then
            Randomize()
            Dim x1 As Integer
            x1 = Int(300 * Rnd() + 0)
            Dim y1 As Integer
            y1 = Int(50 * Rnd() + 0)
            Label2.Location = New Point(10 + x1, 400 + y1)
        End If

        If Label3.Location.Y < -60 Then
            Randomize()
            Dim x1 As Integer
            x1 = Int(300 * Rnd() + 0)
            Dim y1 As Integer
            y1 = Int(50 * Rnd() + 0)
            Label3.Location = New Point(10 + x1, 400 + y1)
        End If

    End Sub

    Private Sub un1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un1.Click
        Randomize()
        Dim x1 As Integer
        x1 = Int(300 * Rnd() + 0)
        Dim y1 As Integer
        y1 = Int(50 * Rnd() + 0)

        score = score + 1
        gains.Text = score
        un1.Location = New Point(10 + x1, 400 + y1)

        ' The score rises by one per hit, so it lands exactly on each threshold; the interval
        ' changes only at 10, 30 and 50.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub

    Private Sub un2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un2.Click
        Randomize()
        Dim x1 As Integer
        x1 = Int(300 * Rnd() + 0)
        Dim y1 As Integer
        y1 = Int(50 * Rnd() + 0)


        score = score + 1
        gains.Text = score
        un2.Location = New Point(10 + x1, 400 + y1)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub

    Private Sub un3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un3.Click
        Randomize()
        Dim x1 As Integer
        x1 = Int(300 * Rnd() + 0)
        Dim y1 As Integer
        y1 = Int(50 * Rnd() + 0)


        score = score + 1
        gains.Text = score
        un3.Location = New Point(10 + x1, 400 + y1)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Randomize()
        Dim x1 As Integer
        x1 = Int(300 * Rnd() + 0)
        Dim y1 As Integer
        y1 = Int(50 * Rnd() + 0)


        score = score - 1
        gains.Text = score
        ' Three back-to-back system beeps mark the penalty.
        For m = 1 To 3
            Beep()
        Next
        Label1.Location = New Point(10 + x1, 400 + y1)

        ' A penalty that drops the score onto 30 or 10 also resets the interval: going from 31 to
        ' 30 while running at 30 ms sets it back to 50 ms, which slows the game.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Randomize()
        Dim x1 As Integer
        x1 = Int(300 * Rnd() + 0)
        Dim y1 As Integer
        y1 = Int(50 * Rnd() + 0)


        score = score - 1
        gains.Text = score
        For m = 1 To 3
            Beep()
        Next

        Label2.Location = New Point(10 + x1, 400 + y1)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Randomize()
        Dim x1 As Integer
        x1 = Int(300 * Rnd() + 0)
        Dim y1 As Integer
        y1 = Int(50 * Rnd() + 0)


        score = score - 1
        gains.Text = score
        For m = 1 To 3
            Beep()
        Next
        Label3.Location = New Point(10 + x1, 400 + y1)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application immediately, without raising the forms' closing events.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub
End Class
