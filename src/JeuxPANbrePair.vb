''' <summary>
''' Runs a click game in which even numbers (Nombre1-3) and odd numbers (Label1-3) drift upward:
''' clicking an even one adds a point, and clicking an odd one removes a point and beeps. Timer1
''' moves all six controls and refreshes the elapsed-time text. Timer2 checks their heights: an even
''' number above Y -60 ends the game with a score message, while an odd one there is sent back down
''' with a new value. Every click also moves the clicked control to a random low position. The score
''' and Timer1's interval are shared by all handlers; the interval shrinks at scores 10, 30 and 50,
''' so the drift speeds up.
''' </summary>
Public Class JeuxPANbrePair
    ''' <summary>
    ''' Changed only by the click handlers and shown in gains and in the end message; odd clicks
    ''' subtract with no floor, so it can go below zero.
    ''' </summary>
    Dim score As Integer
    Dim seconde As Integer
    Dim minute As Integer
    Dim heure As Integer
    Dim timedossier As Integer
    ''' <summary>
    ''' Set one second after load and passed with the three counters to AvancerHorloge on every
    ''' Timer1 tick.
    ''' </summary>
    Dim prochaineSeconde As Date
    Dim pair1 As Integer
    Dim pair2 As Integer
    Dim pair3 As Integer
    Dim impair1 As Integer
    Dim impair2 As Integer
    Dim impair3 As Integer

    Private Sub JeuxPANbrePair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        prochaineSeconde = Date.Now.AddSeconds(1)
        ' The string "0" is implicitly converted to the Integer 0.
        seconde = "0"
        minute = "0"
        heure = "0"
        TempsDuJeux.Text = "0"
        Randomize()

        ' pair 
        pair1 = Int(((25 - 0) * Rnd()) + (0)) * 2
        pair2 = Int(((25 - 0) * Rnd()) + (0)) * 2
        pair3 = Int(((25 - 0) * Rnd()) + (0)) * 2
        ' impair 
        impair1 = Int(((25 - 0) * Rnd()) + (0)) * 2 + 1
        impair2 = Int(((25 - 0) * Rnd()) + (0)) * 2 + 1
        impair3 = Int(((25 - 0) * Rnd()) + (0)) * 2 + 1

        Nombre1.Text = pair1
        Nombre2.Text = pair2
        Nombre3.Text = pair3
        Label1.Text = impair1
        Label2.Text = impair2
        Label3.Text = impair3

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' timer 

        TempsDuJeux.Text = heure.ToString + " . " + minute.ToString + " . " + seconde.ToString

        AvancerHorloge(prochaineSeconde, seconde, minute, heure)
        ' fin timer 

        Nombre1.Top = Nombre1.Top - 5
        Nombre2.Top = Nombre2.Top - 5
        Nombre3.Top = Nombre3.Top - 5


        Label1.Top = Label1.Top - 5
        Label2.Top = Label2.Top - 5
        Label3.Top = Label3.Top - 5

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim min As Integer
        Dim ma As Integer
        Dim mini2 As Integer
        Dim mini3 As Integer
        Dim mini4 As Integer
        Dim mini5 As Integer

        ' Only an unclicked even number reaching the top ends the game; odd numbers that reach it
        ' are recycled below instead.
        If Nombre1.Location.Y < -60 Or Nombre2.Location.Y < -60 Or Nombre3.Location.Y < -60 Then
            Me.Dispose()
            MsgBox("you have " + score.ToString + " point(s) into " + TempsDuJeux.Text)
        End If

        ' IMPAIRES
        If Label1.Location.Y < -60 Then
            Randomize()
            ' Int(300 * Rnd) is 0..299 and Int(50 * Rnd) is 0..49, so the label reappears at X
            ' 10..309 and Y 400..449.
            min = Int((300 * Rnd) + (0))
            ma = Int((50 * Rnd) + (0))
            Label1.Location = New Point(10 + min, 400 + ma)
            ' A fresh odd value, drawn the same way as at load.
            impair1 = Int(((25 - 0) * Rnd()) + (0)) * 2 + 1
            Label1.Text = impair1
        End If

        If Label2.Location.Y < -60 Then
            Randomize()
            mini2 = Int((300 * Rnd) + (0))
            mini3 = Int((50 * Rnd) + (0))
            Label2.Location = New Point(10 + mini2, 400 + mini3)
            impair2 = Int(((25 - 0) * Rnd()) + (0)) * 2 + 1
            Label2.Text = impair2
        End If

        If Label3.Location.Y < -60 Then
            Randomize()
            mini4 = Int((300 * Rnd) + (0))
            mini5 = Int((50 * Rnd) + (0))
            Label3.Location = New Point(10 + mini4, 400 + mini5)
            impair3 = Int(((25 - 0) * Rnd()) + (0)) * 2 + 1
            Label3.Text = impair3
        End If

    End Sub

    Private Sub Nombre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre1.Click

        Randomize()
        Dim min0 As Integer
        Dim ma0 As Integer

        min0 = Int((300 * Rnd) + (0))
        ma0 = Int((50 * Rnd) + (0))
        ' Le score 
        score = score + 1
        gains.Text = score
        Nombre1.Location = New Point(10 + min0, 400 + ma0)
        pair1 = Int(((25 - 0) * Rnd()) + (0)) * 2
        Nombre1.Text = pair1
        ' Equality tests change the speed only when the score lands exactly on 10, 30 or 50; at
        ' any other score the interval stays as it was, so losing points never slows the game back
        ' down.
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
        Dim min1 As Integer
        Dim ma1 As Integer

        ' augmenter le score
        min1 = Int((300 * Rnd) + (0))
        ma1 = Int((50 * Rnd) + (0))
        score = score + 1
        gains.Text = score
        ' Same respawn range as Nombre1: X 10..309, Y 400..449.
        Nombre2.Location = New Point(10 + min1, 400 + ma1)
        pair2 = Int(((25 - 0) * Rnd()) + (0)) * 2
        Nombre2.Text = pair2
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
        Dim min2 As Integer
        Dim ma2 As Integer

        'augmenter le score
        min2 = Int((300 * Rnd) + (0))
        ma2 = Int((50 * Rnd) + (0))
        score = score + 1
        gains.Text = score
        ' Same respawn range as the other even numbers.
        Nombre3.Location = New Point(10 + min2, 400 + ma2)
        pair3 = Int(((25 - 0) * Rnd()) + (0)) * 2
        Nombre3.Text = pair3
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
        Dim min3 As Integer
        Dim ma3 As Integer

        min3 = Int((300 * Rnd) + (0))
        ma3 = Int((50 * Rnd) + (0))
        ' Unlike the even handlers, this keeps the label's number and only moves it.
        score = score - 1
        gains.Text = score
        ' Three beeps mark a wrong click.
        For i As Integer = 1 To 3
            Beep()
        Next i
        Label1.Location = New Point(10 + min3, 400 + ma3)
        ' The threshold check runs here too, so dropping from 11 to 10 sets 70 again, which is the
        ' value already set at 10.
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
        Dim mini3 As Integer
        Dim mini4 As Integer

        mini3 = Int((300 * Rnd) + (0))
        mini4 = Int((50 * Rnd) + (0))
        score = score - 1
        gains.Text = score
        For i As Integer = 1 To 3
            Beep()
        Next i
        Label2.Location = New Point(10 + mini3, 400 + mini4)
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
        Dim mini5 As Integer
        Dim mini6 As Integer

        mini5 = Int((300 * Rnd) + (0))
        mini6 = Int((50 * Rnd) + (0))
        score = score - 1
        gains.Text = score
        For i As Integer = 1 To 3
            Beep()
        Next i
        Label3.Location = New Point(10 + mini5, 400 + mini6)
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End

    End Sub

End Class
