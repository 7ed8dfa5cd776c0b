''' <summary>
''' Runs a clicking game in which three odd numbers (Nombre1–3) and three even numbers (Label1–3)
''' rise up the form. Timer1 moves all six labels up and refreshes the elapsed-time text through
''' AvancerHorloge. Timer2 watches positions: an odd number passing above Y = -60 ends the game, and
''' an even one there is respawned lower with a new value. Clicking an odd number scores a point and
''' clicking an even one costs a point. Each click respawns the clicked label and checks the score
''' thresholds that shorten Timer1's interval.
''' </summary>
Public Class JeuxPFNbreImpair
    Dim score, seconde, minute, heure, timedossier As Integer
    Dim prochaineSeconde As Date
    Dim pair1 As Integer
    Dim pair2 As Integer
    Dim pair3 As Integer
    Dim impair1 As Integer
    Dim impair2 As Integer
    Dim impair3 As Integer
    Private Sub JeuxPFNbreImpair_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        ' Set one second after load and passed to AvancerHorloge on every tick together with the
        ' three counters, which start at zero just below.
        prochaineSeconde = Date.Now.AddSeconds(1)
        seconde = "0"
        minute = "0"
        heure = "0"
        TempsDuJeux.Text = "0"

        Randomize()
        ' Int(25 * Rnd()) yields 0 to 24, so doubling gives evens 0 to 48 and the +1 lines give
        ' odds 1 to 49; for example, Rnd() = 0.5 gives 12, so the even value is 24 and the odd
        ' value is 25.
        pair1 = (Int((25 * Rnd()) + 0) * 2)
        pair2 = (Int((25 * Rnd()) + 0) * 2)
        pair3 = (Int((25 * Rnd()) + 0) * 2)
        impair1 = (Int((25 * Rnd()) + 0) * 2) + 1
        impair2 = (Int((25 * Rnd()) + 0) * 2) + 1
        impair3 = (Int((25 * Rnd()) + 0) * 2) + 1
        Nombre1.Text = impair1
        Nombre2.Text = impair2
        Nombre3.Text = impair3
        Label1.Text = pair1
        Label2.Text = pair2
        Label3.Text = pair3
    End Sub

    ''' <summary>
    ''' The clock text and the movement share this tick; the clock counts real seconds, the movement
    ''' speeds up with a shorter interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is written before AvancerHorloge runs, so it shows the counters as they stood
        ' on the previous tick, in the form "0 . 1 . 5".
        TempsDuJeux.Text = heure.ToString + " . " + minute.ToString + " . " + seconde.ToString
        AvancerHorloge(prochaineSeconde, seconde, minute, heure)
        ' Each tick lifts every label by 5 pixels, so a shorter Timer1 interval makes all six rise
        ' faster.
        Nombre1.Top = Nombre1.Top - 5
        Nombre2.Top = Nombre2.Top - 5
        Nombre3.Top = Nombre3.Top - 5
        Label1.Top = Label1.Top - 5
        Label2.Top = Label2.Top - 5
        Label3.Top = Label3.Top - 5

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Letting any single odd number escape past -60 is enough to lose: the form is disposed
        ' and the final score and clock text are reported.
        If Nombre1.Location.Y < -60 Or Nombre2.Location.Y < -60 Or Nombre3.Location.Y < -60 Then
            Me.Dispose()
            MsgBox("Tu as " + score.ToString + " point(s) en " + TempsDuJeux.Text)
        End If

        ' An even number that escapes is not penalised; it only gets a new random position and a
        ' new even value.
        If Label1.Location.Y < -60 Then
            Randomize()
            Dim nombrehori As Integer
            ' The horizontal offset is 0 to 299 and the vertical offset is 0 to 49, so respawns
            ' land at X 10 to 309 and Y 400 to 449, below the starting area the labels rise from.
            nombrehori = Int((300 * Rnd()) + 0)
            Dim nombrevert As Integer
            nombrevert = Int((50 * Rnd()) + 0)
            Label1.Location = New Point(10 + nombrehori, 400 + nombrevert)
            pair1 = (Int((25 * Rnd()) + 0) * 2)
            Label1.Text = pair1
        End If
        If Label2.Location.Y < -60 Then
            Randomize()
            Dim nombrehori As Integer
            nombrehori = Int((300 * Rnd()) + 0)
            Dim nombrevert As Integer
            nombrevert = Int((50 * Rnd()) + 0)
            Label2.Location = New Point(10 + nombrehori, 400 + nombrevert)
            pair2 = (Int((25 * Rnd()) + 0) * 2)
            Label2.Text = pair2
        End If
        If Label3.Location.Y < -60 Then
            Randomize()
            Dim nombrehori As Integer
            nombrehori = Int((300 * Rnd()) + 0)
            Dim nombrevert As Integer
            nombrevert = Int((50 * Rnd()) + 0)
            Label3.Location = New Point(10 + nombrehori, 400 + nombrevert)
            pair3 = (Int((25 * Rnd()) + 0) * 2)
            Label3.Text = pair3
        End If
    End Sub

    Private Sub Nombre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre1.Click
        Randomize()
        Dim nombrehori As Integer
        nombrehori = Int((300 * Rnd()) + 0)
        Dim nombrevert As Integer
        nombrevert = Int((50 * Rnd()) + 0)

        ' A correct click raises the score by one before the label is sent back down with a new
        ' odd value.
        score = score + 1
        gains.Text = score

        Nombre1.Location = New Point(10 + nombrehori, 400 + nombrevert)

        impair1 = (Int((25 * Rnd()) + 0) * 2) + 1
        Nombre1.Text = impair1

        ' The checks use equality, so the speed changes only when the score lands exactly on 10,
        ' 30 or 50; going from 9 to 10 sets the interval to 70 ms, and dropping below 10 leaves it
        ' unchanged.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub Nombre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre2.Click
        Randomize()
        Dim nombrehori As Integer
        nombrehori = Int((300 * Rnd()) + 0)
        Dim nombrevert As Integer
        nombrevert = Int((50 * Rnd()) + 0)

        score = score + 1
        gains.Text = score

        Nombre2.Location = New Point(10 + nombrehori, 400 + nombrevert)

        impair2 = (Int((25 * Rnd()) + 0) * 2) + 1
        Nombre2.Text = impair2

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub Nombre3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre3.Click
        Randomize()
        Dim nombrehori As Integer
        nombrehori = Int((300 * Rnd()) + 0)
        Dim nombrevert As Integer
        nombrevert = Int((50 * Rnd()) + 0)

        score = score + 1
        gains.Text = score

        Nombre3.Location = New Point(10 + nombrehori, 400 + nombrevert)

        impair3 = (Int((25 * Rnd()) + 0) * 2) + 1
        Nombre3.Text = impair3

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
        Dim nombrehori As Integer
        nombrehori = Int((300 * Rnd()) + 0)
        Dim nombrevert As Integer
        nombrevert = Int((50 * Rnd()) + 0)

        ' Clicking an even number costs one point, so the score can go negative.
        score = score - 1
        gains.Text = score

        ' Three beeps mark the wrong click.
        For i = 1 To 3
            Beep()
        Next

        ' The label is moved back down but keeps its current text, unlike the Timer2 respawn,
        ' which draws a new even value.
        Label1.Location = New Point(10 + nombrehori, 400 + nombrevert)

        ' Because a penalty lowers the score, it can also land on 10 or 30 (for example, 11 down
        ' to 10), which applies that threshold's interval again.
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
        Dim nombrehori As Integer
        nombrehori = Int((300 * Rnd()) + 0)
        Dim nombrevert As Integer
        nombrevert = Int((50 * Rnd()) + 0)

        score = score - 1
        gains.Text = score

        For i = 1 To 3
            Beep()
        Next

        Label2.Location = New Point(10 + nombrehori, 400 + nombrevert)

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
        Dim nombrehori As Integer
        nombrehori = Int((300 * Rnd()) + 0)
        Dim nombrevert As Integer
        nombrevert = Int((50 * Rnd()) + 0)

        score = score - 1
        gains.Text = score

        For i = 1 To 3
            Beep()
        Next

        Label3.Location = New Point(10 + nombrehori, 400 + nombrevert)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application immediately rather than just closing this form.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub
End Class
