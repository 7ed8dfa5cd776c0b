''' <summary>
''' Runs a timed click game in which three odd numbers and three even numbers rise up the form, and
''' the player must click the odd ones and avoid the even ones. Load seeds the values and starts
''' Timer1. Each Timer1 tick refreshes the elapsed-time text and moves all six labels up 5 pixels.
''' Timer2 ends the game when an odd number escapes and recycles any even number that escapes. The
''' click handlers share the score field: it goes up for odd numbers and down for even ones, and
''' reaching certain scores shortens Timer1's interval so the numbers climb faster.
''' </summary>
Public Class JeuxPANbreImpair
    Dim score As Integer
    Dim seconde, minute, heure As Integer
    ''' <summary>
    ''' Assigned nowhere in this class.
    ''' </summary>
    Dim timedossier As Integer
    ''' <summary>
    ''' Holds the time of the next clock step. Load sets it one second ahead, and each tick passes
    ''' it to AvancerHorloge together with the counters.
    ''' </summary>
    Dim prochaineSeconde As Date

    ''' <summary>
    ''' These fields hold the even values shown in Label1 to Label3. Each is Int(25 * Rnd()) * 2, so
    ''' it is an even number from 0 to 48.
    ''' </summary>
    Dim pair1, pair2, pair3 As Integer
    ''' <summary>
    ''' These fields hold the odd values shown in Nombre1 to Nombre3. The extra + 1 makes each one
    ''' an odd number from 1 to 49.
    ''' </summary>
    Dim impair1, impair2, impair3 As Integer
    Private Sub JeuxPANbreImpair_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Start()
        ' The string "0" converts implicitly to the Integer 0, so the clock starts at zero.
        seconde = "0"
        minute = "0"
        heure = "0"
        prochaineSeconde = Date.Now.AddSeconds(1)
        TempsDuJeux.Text = "0"


        ' Randomize seeds Rnd from the system timer, so each game gets a different set of numbers.
        Randomize()

        pair1 = Int(25 * Rnd() + 0) * 2
        pair2 = Int(25 * Rnd() + 0) * 2
        pair3 = Int(25 * Rnd() + 0) * 2

        impair1 = Int(25 * Rnd() + 0) * 2 + 1
        impair2 = Int(25 * Rnd() + 0) * 2 + 1
        impair3 = Int(25 * Rnd() + 0) * 2 + 1

        Nombre1.Text = impair1
        Nombre2.Text = impair2
        Nombre3.Text = impair3

        Label1.Text = pair1
        Label2.Text = pair2
        Label3.Text = pair3

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is built before AvancerHorloge runs, so it shows the counters as they were left
        ' by the previous tick.
        TempsDuJeux.Text = heure.ToString & " . " & minute.ToString & " . " & seconde.ToString
        AvancerHorloge(prochaineSeconde, seconde, minute, heure)

        ' At the default interval, a label moves up 5 pixels per tick. A lower interval in the
        ' click handlers makes it rise faster.
        Nombre1.Top = (Nombre1.Top - 5)
        Nombre2.Top = (Nombre2.Top - 5)
        Nombre3.Top = (Nombre3.Top - 5)

        Label1.Top = (Label1.Top - 5)
        Label2.Top = (Label2.Top - 5)
        Label3.Top = (Label3.Top - 5)
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' A label whose Y is below -60 has passed above the top edge. If any odd number gets that
        ' far without a click, the game ends and the score and elapsed time are shown.
        If Nombre1.Location.Y < -60 Or Nombre2.Location.Y < -60 Or Nombre3.Location.Y < -60 Then
            Dispose()
            MsgBox("you have " & score.ToString & " point(s) into " & TempsDuJeux.Text)
        End If
        ' An even number that escapes costs nothing. It goes back below the visible rows and gets
        ' a new value.
        If Label1.Location.Y < -60 Then
            Dim x As Integer
            Dim y As Integer
            Randomize()
            x = Int(300 * Rnd() + 0)
            y = Int(50 * Rnd() + 0)
            ' X = 10 + (0..299) gives 10..309, and Y = 400 + (0..49) gives 400..449, so recycled
            ' labels start from scattered points near the bottom.
            Label1.Location = New Point(10 + x, 400 + y)
            pair1 = Int(25 * Rnd() + 0) * 2
            Label1.Text = pair1
        End If

        If Label2.Location.Y < -60 Then
            Dim x As Integer
            Dim y As Integer
            Randomize()
            x = Int(300 * Rnd() + 0)
            y = Int(50 * Rnd() + 0)
            Label2.Location = New Point(10 + x, 400 + y)
            pair2 = Int(25 * Rnd() + 0) * 2
            Label2.Text = pair2
        End If

        If Label3.Location.Y < -60 Then
            Dim x As Integer
            Dim y As Integer
            Randomize()
            x = Int(300 * Rnd() + 0)
            y = Int(50 * Rnd() + 0)
            Label3.Location = New Point(10 + x, 400 + y)
            pair3 = Int(25 * Rnd() + 0) * 2
            Label3.Text = pair3
        End If


    End Sub
    Private Sub Nombre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre1.Click
        Dim x As Integer
        Dim y As Integer
        Randomize()
        x = Int(300 * Rnd() + 0)
        y = Int(50 * Rnd() + 0)
        ' Clicking an odd number scores one point. The number is then sent back to the bottom with
        ' a new odd value.
        score = score + 1
        gains.Text = score
        Nombre1.Location = New Point(10 + x, 400 + y)
        impair1 = Int(25 * Rnd() + 0) * 2 + 1
        Nombre1.Text = impair1

        ' The speed only changes when the score equals exactly 10, 30 or 50. The interval drops to
        ' 70, then 50, then 30 milliseconds.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub
    Private Sub Nombre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre2.Click
        Dim x As Integer
        Dim y As Integer
        Randomize()
        x = Int(300 * Rnd() + 0)
        y = Int(50 * Rnd() + 0)
        score = score + 1
        gains.Text = score
        Nombre2.Location = New Point(10 + x, 400 + y)
        impair2 = Int(25 * Rnd() + 0) * 2 + 1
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
        Dim x As Integer
        Dim y As Integer
        Randomize()
        x = Int(300 * Rnd() + 0)
        y = Int(50 * Rnd() + 0)
        score = score + 1
        gains.Text = score
        Nombre3.Location = New Point(10 + x, 400 + y)
        impair3 = Int(25 * Rnd() + 0) * 2 + 1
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
        Dim x As Integer
        Dim y As Integer
        Randomize()
        x = Int(300 * Rnd() + 0)
        y = Int(50 * Rnd() + 0)
        ' Clicking an even number costs one point and beeps three times. Its value is not redrawn
        ' here.
        score = score - 1
        gains.Text = score
        For i = 1 To 3
            Beep()
        Next
        Label1.Location = New Point(10 + x, 400 + y)

        ' Because the score can go down, these checks can also slow the game back down. For
        ' example, falling from 31 to 30 sets 50 ms, and later falling from 11 to 10 sets 70 ms.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Dim x As Integer
        Dim y As Integer
        Randomize()

        x = Int(300 * Rnd() + 0)
        y = Int(50 * Rnd() + 0)
        score = score - 1
        gains.Text = score
        For i = 1 To 3
            Beep()
        Next
        Label2.Location = New Point(10 + x, 400 + y)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Dim x As Integer
        Dim y As Integer
        Randomize()

        x = Int(300 * Rnd() + 0)
        y = Int(50 * Rnd() + 0)
        score = score - 1
        gains.Text = score
        For i = 1 To 3
            Beep()
        Next
        Label3.Location = New Point(10 + x, 400 + y)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub
    ''' <summary>
    ''' End stops the whole application at once, without running the form's closing events.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub
End Class
