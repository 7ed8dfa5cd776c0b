Module Module1

    ''' <summary>
    ''' Swaps only the Text of the two buttons; their positions stay.
    ''' </summary>
    Sub cblev1(ByRef de As Button, ByRef vers As Button) 'Cette procedure permet d'intervertir les buttons

        Dim tplo As String

        tplo = de.Text
        de.Text = vers.Text
        vers.Text = tplo
    End Sub

    ''' <summary>
    ''' Shows the picture of the file in the box and disposes the picture it replaces, so that its
    ''' file is released.
    ''' </summary>
    Sub RemplacerImage(ByVal boite As PictureBox, ByVal fichier As String)
        Dim ancienne As Image = boite.Image
        boite.Image = Image.FromFile(fichier)
        If ancienne IsNot Nothing Then ancienne.Dispose()
    End Sub

    ''' <summary>
    ''' As RemplacerImage, but a picture file moved or deleted since it was chosen leaves the box empty.
    ''' </summary>
    Sub AfficherImage(ByVal boite As PictureBox, ByVal fichier As String)
        Try
            RemplacerImage(boite, fichier)
        Catch ex As Exception
            If boite.Image IsNot Nothing Then boite.Image.Dispose()
            boite.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Moves a game's clock on by one second once a second of real time has passed, whatever the
    ''' interval of the timer that calls it. Seconds and minutes roll over at 60.
    ''' </summary>
    Sub AvancerHorloge(ByRef prochaineSeconde As Date, ByRef seconde As Integer, ByRef minute As Integer, ByRef heure As Integer)
        If Date.Now < prochaineSeconde Then Exit Sub
        prochaineSeconde = prochaineSeconde.AddSeconds(1)
        seconde = seconde + 1
        If seconde = 60 Then
            minute = minute + 1
            seconde = 0
        End If
        If minute = 60 Then
            heure = heure + 1
            minute = 0
        End If
    End Sub

    ''' <summary>
    ''' Gives focus to the form's box of letter k (1 = LettreA to 26 = LettreZ), if the form has it.
    ''' </summary>
    Sub FocaliserLettre(ByVal f As Form, ByVal k As Integer)
        Dim boites() As Control = f.Controls.Find("Lettre" & Chr(Asc("A") + k - 1), True)
        If boites.Length > 0 Then boites(0).Focus()
    End Sub

End Module
