''' <summary>
''' Lets the user click a word button on this form to hear that word's recording. The constructor
''' creates one SoundPlayer per word from a fixed WAV path, then builds the form's controls. Each
''' button's Click handler calls Play on its matching player, so a player made once is reused for
''' every click. The players are held in fields typed Object, so each Play call is resolved at run
''' time rather than checked at compile time. The quit button disposes the form.
''' </summary>
Public Class MASyllabeGL
    Dim i As Integer

    ''' <summary>
    ''' Each field holds a SoundPlayer created in the constructor; the Object type is why the
    ''' lowercase "play" calls compile and are bound at run time, where Visual Basic's
    ''' case-insensitive lookup finds SoundPlayer.Play.
    ''' </summary>
    Dim songame, songift, songod, sonhat, sonhen, sonhome, sonis, sonice, sonill,
        sonjet, sonjill, sonjot, sonkill, sonkiss, sonkite, sonlad, sonleaf,
        sonlook As Object
    ''' <summary>
    ''' The SoundPlayer constructor only records the file path, so a missing WAV raises no error
    ''' here; the file is first read when Play is called, and Play throws at that point instead. The
    ''' players are created before InitializeComponent, so they already exist when the buttons are
    ''' wired up.
    ''' </summary>
    Sub New()
        songame = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\game.wav")
        songift = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\gift.wav")
        songod = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\god.wav")
        sonhat = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\hat.wav")
        sonhen = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\hen.wav")
        sonhome = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\home.wav")
        sonis = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\is.wav")
        sonice = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\ice.wav")
        sonill = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\ill.wav")
        sonjet = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\jet.wav")
        sonjill = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\jill.wav")
        sonjot = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\jot.wav")
        sonkill = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\kill.wav")
        sonkiss = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\kiss.wav")
        sonkite = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\kite.wav")
        sonlad = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\lad.wav")
        sonleaf = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\leaf.wav")
        sonlook = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\look.wav")
        InitializeComponent()
    End Sub
    Private Sub game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles game.Click
        songame.play()
    End Sub
    Private Sub gift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gift.Click
        songift.play()
    End Sub
    Private Sub god_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles god.Click
        songod.play()
    End Sub
    Private Sub hat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hat.Click
        sonhat.play()
    End Sub
    Private Sub hen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hen.Click
        sonhen.play()
    End Sub
    Private Sub home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles home.Click
        sonhome.play()
    End Sub
    ''' <summary>
    ''' The button here is named iss, while its player field and file use is, so matching handlers
    ''' to sounds by name alone would miss this pair.
    ''' </summary>
    Private Sub iss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iss.Click
        sonis.play()
    End Sub
    Private Sub ice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ice.Click
        sonice.play()
    End Sub
    Private Sub ill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ill.Click
        sonill.play()
    End Sub
    Private Sub jet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jet.Click
        sonjet.play()
    End Sub
    Private Sub jill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jill.Click
        sonjill.play()
    End Sub
    Private Sub jot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jot.Click
        sonjot.play()
    End Sub
    Private Sub kill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kill.Click
        sonkill.play()
    End Sub
    Private Sub kiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kiss.Click
        sonkiss.play()
    End Sub
    Private Sub kite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kite.Click
        sonkite.play()
    End Sub
    Private Sub lad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lad.Click
        sonlad.play()
    End Sub
    Private Sub leaf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leaf.Click
        sonleaf.play()
    End Sub
    Private Sub look_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles look.Click
        ' Play starts playback without waiting for it to finish, so the form stays responsive
        ' while the clip sounds.
        sonlook.play()
    End Sub
    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        ' Dispose closes the form and frees its controls, so the form object cannot be shown again
        ' after this.
        Me.Dispose()
    End Sub
End Class
