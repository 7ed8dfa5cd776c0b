''' <summary>
''' Plays a recorded English word or syllable when the learner clicks the matching control on this
''' form. Each control, from am through food, has its own SoundPlayer field, created with the form
''' and pointing at a fixed WAV path. Its Click handler only calls Play on that player. The players
''' share no state, and the BtnAfficher button disposes the form, which closes the window.
''' </summary>
Public Class MASyllabeAF
    Dim i As Integer

    ''' <summary>
    ''' These fields are declared without As, so each player is typed Object and every play call
    ''' below is late-bound. The constructor only records the path. The file is read on the first
    ''' Play, so a missing file throws an exception at that click rather than when the form opens.
    ''' </summary>
    Dim sonam = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\am.wav")
    Dim sonat = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\at.wav")
    Dim sonan = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\an.wav")

    ''' <summary>
    ''' The players come in groups of three, by the first letter from a to f. Adding a word means
    ''' adding a field, a control and a handler like the ones below.
    ''' </summary>
    Dim sonball = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\ball.wav")
    Dim sonbet = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\bet.wav")
    Dim sonbill = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\bill.wav")

    Dim soncall = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\call.wav")
    Dim soncell = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\cell.wav")
    Dim soncat = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\cat.wav")

    Dim sondan = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\dan.wav")
    Dim sondie = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\die.wav")
    Dim sondot = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\dot.wav")

    Dim sonear = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\ear.wav")
    Dim sonelect = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\elect.wav")
    Dim soneleven = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\eleven.wav")

    Dim sonfall = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\fall.wav")
    Dim sonfill = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\fill.wav")
    Dim sonfood = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\food.wav")

    Private Sub am_Click(sender As Object, e As EventArgs) Handles am.Click
        ' Play returns at once and the sound runs in the background. Clicking another word while
        ' one is still playing cuts the first sound off.
        sonam.play()
    End Sub

    Private Sub at_Click(sender As Object, e As EventArgs) Handles at.Click
        sonat.play()
    End Sub

    Private Sub an_Click(sender As Object, e As EventArgs) Handles an.Click
        sonan.play()
    End Sub

    Private Sub ball_Click(sender As Object, e As EventArgs) Handles ball.Click
        sonball.play()
    End Sub

    Private Sub bet_Click(sender As Object, e As EventArgs) Handles bet.Click
        sonbet.play()
    End Sub

    Private Sub bill_Click(sender As Object, e As EventArgs) Handles bill.Click
        sonbill.play()
    End Sub

    ''' <summary>
    ''' The control and its handler are named calll, while the player is named soncall. The Handles
    ''' clause must match the control's name in the designer, so renaming only one side breaks the
    ''' link.
    ''' </summary>
    Private Sub calll_Click(sender As Object, e As EventArgs) Handles calll.Click
        soncall.play()
    End Sub

    Private Sub cell_Click(sender As Object, e As EventArgs) Handles cell.Click
        soncell.play()
    End Sub

    Private Sub cat_Click(sender As Object, e As EventArgs) Handles cat.Click
        soncat.play()
    End Sub

    Private Sub dan_Click(sender As Object, e As EventArgs) Handles dan.Click
        sondan.play()
    End Sub

    Private Sub die_Click(sender As Object, e As EventArgs) Handles die.Click
        sondie.play()
    End Sub

    Private Sub dot_Click(sender As Object, e As EventArgs) Handles dot.Click
        sondot.play()
    End Sub

    Private Sub ear_Click(sender As Object, e As EventArgs) Handles ear.Click
        sonear.play()
    End Sub

    Private Sub elect_Click(sender As Object, e As EventArgs) Handles elect.Click
        sonelect.play()
    End Sub

    Private Sub eleven_Click(sender As Object, e As EventArgs) Handles eleven.Click
        soneleven.play()
    End Sub

    Private Sub fall_Click(sender As Object, e As EventArgs) Handles fall.Click
        sonfall.play()
    End Sub

    Private Sub fill_Click(sender As Object, e As EventArgs) Handles fill.Click
        sonfill.play()
    End Sub

    Private Sub food_Click(sender As Object, e As EventArgs) Handles food.Click
        sonfood.play()
    End Sub

    ''' <summary>
    ''' Dispose closes and frees the form and its controls. Code that needs the form again must
    ''' create a new instance instead of showing this one.
    ''' </summary>
    Private Sub BtnAfficher_Click(sender As Object, e As EventArgs) Handles BtnAfficher.Click
        Me.Dispose()
    End Sub
End Class
