''' <summary>
''' Runs a click game where six labels with random numbers rise up the form, with even numbers in
''' Nombre1-3 and odd numbers in Label1-3. Timer1 moves each label up 5 pixels per tick and
''' refreshes the clock in TempsDuJeux. Timer2 ends the game once an even label passes Y = -60, and
''' recycles odd labels that do the same. Clicking an even label scores a point, clicking an odd one
''' costs a point and beeps, and either click sends the label back down to a random spot. Score
''' values of 10, 30 and 50 shorten the Timer1 interval, so the labels rise faster.
''' </summary>
Public Class JeuxPFNbrePair

    'variable pour la rapidité de l'apparition d'objet
    Dim score As Integer
    ''' <summary>
    ''' Game clock, shown as "heure . minute . seconde" and advanced by AvancerHorloge.
    ''' </summary>
    Dim seconde, minute, heure As Integer
    'variable pour le temps du dossier
    Dim timedossier As Integer
    ''' <summary>
    ''' Moment at which the clock is due to gain its next second.
    ''' </summary>
    Dim prochaineSeconde As Date
    ''' <summary>
    ''' Numbers now on screen: pair1-3 on Nombre1-3 are even, impair1-3 on Label1-3 are odd.
    ''' </summary>
    Dim pair1, pair2, pair3, impair1, impair2, impair3 As Integer


    Private Sub JeuxPFNbrePair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'temps de départ du jeu
        Timer1.Start()
        ' The first second is counted from the moment the form loads.
        prochaineSeconde = Date.Now.AddSeconds(1)
        seconde = "0"
        minute = "0"
        heure = "0"
        TempsDuJeux.Text = "0"

        'position au départ de l'objet
        Randomize()
        ' Int(25 * Rnd()) gives 0 to 24, so doubling yields an even number from 0 to 48; for
        ' example, Rnd = 0.5 gives 12, then 24.
        pair1 = Int((25 * Rnd()) + 0) * 2
        pair2 = Int((25 * Rnd()) + 0) * 2
        pair3 = Int((25 * Rnd()) + 0) * 2
        ' Adding 1 to the doubled value gives an odd number from 1 to 49, so 12 becomes 25.
        impair1 = Int((25 * Rnd()) + 0) * 2 + 1
        impair2 = Int((25 * Rnd()) + 0) * 2 + 1
        impair3 = Int((25 * Rnd()) + 0) * 2 + 1
        Nombre1.Text = pair1
        Nombre2.Text = pair2
        Nombre3.Text = pair3
        Label1.Text = impair1
        Label2.Text = impair2
        Label3.Text = impair3

    End Sub

    ''' <summary>
    ''' The time text is written before AvancerHorloge runs, so it shows the value from before this
    ''' tick's advance. Each tick moves every label 5 pixels, so at 70 ms that is about 71 pixels
    ''' per second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'calcul du temps du jeu
        TempsDuJeux.Text = heure.ToString + " . " + minute.ToString + " . " + seconde.ToString
        ' The clock counts real seconds, whatever the interval of Timer1.
        AvancerHorloge(prochaineSeconde, seconde, minute, heure)

        'déplacement des objets
        Nombre1.Top = Nombre1.Top - 5
        Nombre2.Top = Nombre2.Top - 5
        Nombre3.Top = Nombre3.Top - 5
        Label1.Top = Label1.Top - 5
        Label2.Top = Label2.Top - 5
        Label3.Top = Label3.Top - 5

    End Sub

    ''' <summary>
    ''' Only even labels end the game; an odd label leaving the top costs nothing and is brought
    ''' back.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        'FIN DU JEU
        If Nombre1.Location.Y < -60 Or Nombre2.Location.Y < -60 Or Nombre3.Location.Y < -60 Then
            ' The form is disposed first, and the final score and time are then shown in a message
            ' box.
            Me.Dispose()
            MsgBox("Tu as " & score.ToString & " point(s) en " & TempsDuJeux.Text)
        End If
        If Label1.Location.Y < -60 Then
            Randomize()
            ' The new spot is X 10 to 309 and Y 400 to 449, lower on the form, from where the
            ' label rises again; for example, Rnd = 0.5 gives X 160 and Y 425.
            Dim posX1 As Integer = (Int((300 * Rnd()) + 0))
            Dim posY1 As Integer = (Int((50 * Rnd()) + 0))
            Label1.Location = New Point(10 + posX1, 400 + posY1)
            ' A fresh odd value is drawn the same way as at load.
            impair1 = Int((25 * Rnd()) + 0) * 2 + 1
            Label1.Text = impair1
        End If
        If Label2.Location.Y < -60 Then
            Randomize()
            Dim posX2 As Integer = (Int((300 * Rnd()) + 0))
            Dim posY2 As Integer = (Int((50 * Rnd()) + 0))
            Label2.Location = New Point(10 + posX2, 400 + posY2)
            impair2 = Int((25 * Rnd()) + 0) * 2 + 1
            Label2.Text = impair2
        End If
        If Label3.Location.Y < -60 Then
            Randomize()
            Dim posX3 As Integer = (Int((300 * Rnd()) + 0))
            Dim posY3 As Integer = (Int((50 * Rnd()) + 0))
            Label3.Location = New Point(10 + posX3, 400 + posY3)
            impair3 = Int((25 * Rnd()) + 0) * 2 + 1
            Label3.Text = impair3
        End If

    End Sub

    'évènement si on clique sur :
    'le nombre pair
    Private Sub Nombre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre1.Click

        'position de l'objet la fois suivante
        Randomize()
        Dim posX1 As Integer = (Int((300 * Rnd()) + 0))
        Dim posY1 As Integer = (Int((50 * Rnd()) + 0))

        ' Each click on an even label adds one point, shown in gains.
        score = score + 1
        gains.Text = score
        Nombre1.Location = New Point(10 + posX1, 400 + posY1)
        ' The clicked label gets a new even number along with its new position.
        pair1 = Int((25 * Rnd()) + 0) * 2
        Nombre1.Text = pair1

        ' The checks test equality and the score moves by one per click, so each threshold is met
        ' on the click that reaches it. A score of 10 gives 70 ms, 30 gives 50 ms, and 50 gives 30
        ' ms; scores above 50 keep 30 ms.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub
    Private Sub Nombre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre2.Click

        'position de l'objet la fois suivante
        Randomize()
        Dim posX2 As Integer = (Int((300 * Rnd()) + 0))
        Dim posY2 As Integer = (Int((50 * Rnd()) + 0))

        score = score + 1
        gains.Text = score
        Nombre2.Location = New Point(10 + posX2, 400 + posY2)
        pair2 = Int((25 * Rnd()) + 0) * 2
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

        'position de l'objet la fois suivante
        Randomize()
        Dim posX3 As Integer = (Int((300 * Rnd()) + 0))
        Dim posY3 As Integer = (Int((50 * Rnd()) + 0))

        score = score + 1
        gains.Text = score
        Nombre3.Location = New Point(10 + posX3, 400 + posY3)
        pair3 = Int((25 * Rnd()) + 0) * 2
        Nombre3.Text = pair3

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub

    'le nombre impair
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        'position de l'objet la fois suivante
        Randomize()
        Dim posX1 As Integer = (Int((300 * Rnd()) + 0))
        Dim posY1 As Integer = (Int((50 * Rnd()) + 0))

        ' Each click on an odd label costs one point, so the score can drop below zero.
        score = score - 1
        gains.Text = score
        ' Three beeps signal the wrong click.
        For i = 1 To 3
            Beep()
        Next
        ' The label keeps its odd number, and only its position changes.
        Label1.Location = New Point(10 + posX1, 400 + posY1)

        ' The same thresholds apply when the score falls; for example, going from 31 to 30 sets
        ' the interval to 50 ms again.
        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

        'position de l'objet la fois suivante
        Randomize()
        Dim posX1 As Integer = (Int((300 * Rnd()) + 0))
        Dim posY1 As Integer = (Int((50 * Rnd()) + 0))

        score = score - 1
        gains.Text = score
        For i = 1 To 3
            Beep()
        Next
        Label2.Location = New Point(10 + posX1, 400 + posY1)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

        'position de l'objet la fois suivante
        Randomize()
        Dim posX1 As Integer = (Int((300 * Rnd()) + 0))
        Dim posY1 As Integer = (Int((50 * Rnd()) + 0))

        score = score - 1
        gains.Text = score
        For i = 1 To 3
            Beep()
        Next
        Label3.Location = New Point(10 + posX1, 400 + posY1)

        If score = 10 Then
            Timer1.Interval = 70
        ElseIf score = 30 Then
            Timer1.Interval = 50
        ElseIf score = 50 Then
            Timer1.Interval = 30
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole application at once rather than closing only this form.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

End Class
