''' <summary>
''' Plays a spoken English word when the learner clicks the matching control on this form, and
''' closes the form from a quit button. Each word has its own SoundPlayer field, built from a fixed
''' absolute path in the same SOUNDS folder. Each word also has its own Click handler that calls
''' Play on that field alone, so the handlers share no state and can fire in any order. Adding a
''' word means adding one field and one handler wired with Handles to the new control. The players
''' are created with the form, but no file is read until a handler first plays it.
''' </summary>
Public Class MASyllabeMT

    Dim i As Integer
    ''' <summary>
    ''' Each player is only given its path here. The first Play call loads the .wav, so a missing or
    ''' moved file raises an exception at the first click on that word, not when the form opens. The
    ''' paths are absolute, so the files must be at exactly this location on the machine.
    ''' </summary>
    Dim sonmap = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\map.wav")
    Dim sonmen = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\men.wav")
    Dim sonmother = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\mother.wav")
    Dim sonnap = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\nap.wav")
    Dim sonnet = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\net.wav")
    Dim sonnot = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\not.wav")
    Dim sonpan = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\pan.wav")
    Dim sonpen = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\pen.wav")
    Dim sonpig = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\pig.wav")
    Dim sonrat = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\rat.wav")
    Dim sonred = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\red.wav")
    Dim sonrobot = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\robot.wav")
    Dim sonsat = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\sat.wav")
    Dim sonset = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\set.wav")
    Dim sonshot = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\shot.wav")
    Dim sontall = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\tall.wav")
    Dim sonten = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\ten.wav")
    Dim sonthin = New Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\thin.wav")
    ''' <summary>
    ''' Play returns at once and the sound goes on playing on another thread, so the form stays
    ''' responsive while the word is heard.
    ''' </summary>
    Private Sub map_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles map.Click
        sonmap.play()
    End Sub

    Private Sub men_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men.Click
        sonmen.play()
    End Sub
    Private Sub mother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mother.Click
        sonmother.play()
    End Sub
    Private Sub nap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nap.Click
        sonnap.play()
    End Sub
    Private Sub net_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.Click
        sonnet.play()
    End Sub
    ''' <summary>
    ''' The control and handler are named nott, while the player and file use not; a click here
    ''' plays not.wav through sonnot, and this pairing must be kept when renaming.
    ''' </summary>
    Private Sub nott_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nott.Click
        sonnot.play()
    End Sub
    Private Sub pan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pan.Click
        sonpan.play()
    End Sub
    Private Sub pen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pen.Click
        sonpen.play()
    End Sub
    Private Sub pig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pig.Click
        sonpig.play()
    End Sub
    Private Sub rat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rat.Click
        sonrat.play()
    End Sub
    Private Sub red_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles red.Click
        sonred.play()
    End Sub
    Private Sub robot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles robot.Click
        sonrobot.play()
    End Sub
    Private Sub sat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sat.Click
        sonsat.play()
    End Sub
    ''' <summary>
    ''' Same pairing as above: the control sett plays set.wav through sonset.
    ''' </summary>
    Private Sub sett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sett.Click
        sonset.play()
    End Sub
    Private Sub shot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shot.Click
        sonshot.play()
    End Sub
    Private Sub tall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tall.Click
        sontall.play()
    End Sub
    Private Sub ten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ten.Click
        sonten.play()
    End Sub
    Private Sub thin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles thin.Click
        sonthin.play()
    End Sub

    ''' <summary>
    ''' Dispose releases the form and its controls, which also takes it off the screen, so no
    ''' handler on this form runs after this.
    ''' </summary>
    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        Me.Dispose()
    End Sub
End Class
