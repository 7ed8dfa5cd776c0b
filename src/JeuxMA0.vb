''' <summary>
''' A small clicking game on a form: Timer1 moves three controls named zero1, zero2 and zero3 up the
''' screen and updates the elapsed-time label, while Timer2 ends the game once any of them gets too
''' high. Clicking a control scores a point and sends it back down near the bottom. The score is
''' shared by the three click handlers, and reaching set totals shortens Timer1's interval, so the
''' controls rise faster.
''' </summary>
Public Class JeuxMA0
    Dim chemin As String
    '---GAIN/SCORE
    Dim score As Integer
    '---TEMPS
    Dim seconde As Integer
    Dim minute As Integer
    Dim heure As Integer
    Dim prochaineSeconde As Date
    '*****************************************
    Dim timedossier As Integer
    Dim Son As Object = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\" & "click on 0.wav")
    '*****************************************
    Private Sub JeuxMA0_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '_______________________lancement__________________________________
        Timer1.Start()
        '___________________________temps_________________________________\\
        seconde = "0"
        minute = "0"
        heure = "0"
        ' Sets the first one-second deadline. It is handed, along with the counters, to
        ' AvancerHorloge on every tick.
        prochaineSeconde = Date.Now.AddSeconds(1)
        TempsDuJeux.Text = "0"
        '////////////////////////////_lancement Du son_////////////////////////
        Son.Play()
        '///////////////////////////////////////////////////////////////////\\
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '___________________________________temps_________________________________________

        TempsDuJeux.Text = heure.ToString + " . " + minute.ToString + " . " + seconde.ToString
        AvancerHorloge(prochaineSeconde, seconde, minute, heure)
        '_______________________________________lancements des balles_________________________

        zero1.Top = zero1.Top - 5
        zero2.Top = zero2.Top - 5

        zero3.Top = zero3.Top - 5

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' The game ends as soon as any one control is above y = -60.
        If zero1.Location.Y < -60 Or zero2.Location.Y < -60 Or zero3.Location.Y < -60 Then
            Me.Dispose()
            MsgBox("You have " & score.ToString & " point(s) into " & TempsDuJeux.Text)

        End If




    End Sub

    Private Sub zero1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zero1.Click
        Randomize()
        Dim rndX As Integer
        Dim rndY As Integer
        ' Rnd returns a value in [0, 1), so rndX is 0..299 and rndY is 0..49. For example, 0.5
        ' gives rndX 150 and x = 160.
        rndX = Int(300 * Rnd() + 0)
        rndY = Int(50 * Rnd() + 0)
        score = score + 1
        gains.Text = score
        zero1.Location = New Point(10 + rndX, 400 + rndY)
        ' The checks use exact equality, so the interval changes only when the score is 10, 30 or
        ' 50. At 70 ms the rise is 5 px per 70 ms.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then

            Timer1.Interval = 50
        ElseIf score = 50 Then

            Timer1.Interval = 30
        End If
    End Sub
    ''' <summary>
    ''' Same as zero1_Click, but it moves zero2.
    ''' </summary>
    Private Sub zero2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zero2.Click
        Randomize()
        Dim rndX As Integer
        Dim rndY As Integer
        rndX = Int(300 * Rnd() + 0)
        rndY = Int(50 * Rnd() + 0)
        score = score + 1
        gains.Text = score
        zero2.Location = New Point(10 + rndX, 400 + rndY)
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then

            Timer1.Interval = 50
        ElseIf score = 50 Then

            Timer1.Interval = 30
        End If
    End Sub
    ''' <summary>
    ''' Same as zero1_Click, but it moves zero3.
    ''' </summary>
    Private Sub zero3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zero3.Click
        Randomize()
        Dim rndX As Integer
        Dim rndY As Integer
        rndX = Int(300 * Rnd() + 0)
        rndY = Int(50 * Rnd() + 0)
        score = score + 1
        gains.Text = score
        zero3.Location = New Point(10 + rndX, 400 + rndY)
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
