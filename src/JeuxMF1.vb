''' <summary>
''' A timed click game: Timer1 raises three clickable targets (un1, un2, un3) and three decoy labels
''' by 5 pixels per tick and counts elapsed time, while Timer2 checks their positions. A target
''' click adds a point, and a decoy click removes one. Either click sends that control back to a
''' random spot near the bottom. The shared score sets the speed by shortening Timer1's interval,
''' and the game ends when any target escapes above the top.
''' </summary>
Public Class JeuxMF1

    Dim score As Int32
    Dim seconde As Integer
    Dim minute As Integer
    Dim heure As Integer
    ''' <summary>
    ''' Moment the elapsed-time clock next gains a second: Load sets it one second ahead, and each
    ''' Timer1 tick passes it to AvancerHorloge with the three counters.
    ''' </summary>
    Dim prochaineSeconde As Date
    Dim timedossier As Int32
    Dim chemin As String
    ''' <summary>
    ''' Sound played once, at the end of Load; its path joins chemin with a fixed relative path.
    ''' </summary>
    Dim Son = New System.Media.SoundPlayer(chemin + "\SYVEBEX\Audio\MOTS FRANCAIS\clique sur 1.wav")

    Private Sub JeuxMF1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Timer1.Start()
        '-----------------------------------initialisation du temps-----------------------------
        seconde = "0"
        minute = "0"
        heure = "0"
        prochaineSeconde = Date.Now.AddSeconds(1)
        ' Shows "0" until the first tick replaces it with the "hours . minutes . seconds" form.
        TempsDuJeux.Text = "0"
        Son.play()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The clock counts seconds of real time, whatever the interval of Timer1.
        TempsDuJeux.Text = heure.ToString & " . " & minute.ToString & " . " & seconde.ToString
        AvancerHorloge(prochaineSeconde, seconde, minute, heure)
        ' The step is always 5 pixels, so speed depends only on Timer1.Interval: at 70 ms that is
        ' about 71 pixels per second, and at 30 ms about 167.
        un1.Top -= 5
        un2.Top -= 5
        un3.Top -= 5
        Label1.Top -= 5
        Label2.Top -= 5
        Label3.Top -= 5

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Only a target passing above Y = -60 ends the game. The message reports the score and the
        ' time text as last displayed.
        If un1.Location.Y < -60 Or un2.Location.Y < -60 Or un3.Location.Y < -60 Then
            Me.Dispose()
            MsgBox("Tu as " & score.ToString + " point(s) en " & TempsDuJeux.Text)
        End If

        'nombre aleatoire

        If Label1.Location.Y < -60 Then
            Randomize()
            ' Rnd returns a value in [0, 1), so x runs from 0 to 299 and y from 0 to 49, placing
            ' the control at X 10–309, Y 400–449; for example, Rnd 0.5 then 0.2 gives (160, 410).
            Dim x As Integer = Int((300 * Rnd()) + 0)
            Dim y As Integer = Int((50 * Rnd()) + 0)
            Label1.Location = New Point(10 + x, 400 + y)
        End If

        If Label2.Location.Y < -60 Then
            Randomize()
            Dim x As Integer = Int((300 * Rnd()) + 0)
            Dim y As Integer = Int((50 * Rnd()) + 0)
            Label2.Location = New Point(10 + x, 400 + y)
        End If

        If Label3.Location.Y < -60 Then
            Randomize()
            Dim x As Integer = Int((300 * Rnd()) + 0)
            Dim y As Integer = Int((50 * Rnd()) + 0)
            Label3.Location = New Point(10 + x, 400 + y)
        End If

    End Sub

    Private Sub un1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un1.Click

        'nombre aleatoire
        Randomize()
        Dim x As Integer = Int((300 * Rnd()) + 0)
        Dim y As Integer = Int((50 * Rnd()) + 0)
        score = score + 1
        gains.Text = score
        un1.Location = New Point(10 + x, 400 + y)
        ' Equality tests mean the speed changes only on the click that lands exactly on 10, 30 or
        ' 50; for example, going from 29 to 30 sets 50 ms.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub un2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un2.Click

        'nombre aleatoire
        Randomize()
        Dim x As Integer = Int((300 * Rnd()) + 0)
        Dim y As Integer = Int((50 * Rnd()) + 0)
        score = score + 1
        gains.Text = score
        un2.Location = New Point(10 + x, 400 + y)
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub un3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un3.Click

        'nombre aleatoire
        Randomize()
        Dim x As Integer = Int((300 * Rnd()) + 0)
        Dim y As Integer = Int((50 * Rnd()) + 0)
        score = score + 1
        gains.Text = score
        un3.Location = New Point(10 + x, 400 + y)
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        'nombre aleatoire
        Randomize()
        Dim x As Integer = Int((300 * Rnd()) + 0)
        Dim y As Integer = Int((50 * Rnd()) + 0)
        ' The score has no lower bound and can go negative. Dropping back onto a threshold
        ' reapplies that threshold's slower interval; for example, going from 31 to 30 restores 50
        ' ms.
        score = score - 1
        gains.Text = score

        For index As Integer = 1 To 3
            Beep()
        Next
        Label1.Location = New Point(10 + x, 400 + y)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub


    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

        'nombre aleatoire
        Randomize()
        Dim x As Integer = Int((300 * Rnd()) + 0)
        Dim y As Integer = Int((50 * Rnd()) + 0)
        score = score - 1
        gains.Text = score
        For index As Integer = 1 To 3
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

        'nombre aleatoire
        Randomize()
        Dim x As Integer = Int((300 * Rnd()) + 0)
        Dim y As Integer = Int((50 * Rnd()) + 0)
        score = score - 1
        gains.Text = score
        For index As Integer = 1 To 3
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
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        End

    End Sub

End Class
