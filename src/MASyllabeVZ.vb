''' <summary>
''' Clicking any of the twelve word buttons plays that word's recorded English sound from a fixed
''' WAV path, and a quit button disposes of the form.
''' </summary>
Public Class MASyllabeVZ
    Dim i As Integer
    ''' <summary>
    ''' The players are typed as Object, so the lowercase play calls below are bound late at run
    ''' time by name, which needs Option Strict off. Each constructor only stores the path, and the
    ''' file is read the first time Play is called, so a missing or bad file first shows up on a
    ''' click rather than when the form opens.
    ''' </summary>
    Dim sonvan As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\van.wav")
    Dim sonvet As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\vet.wav")
    Dim sonvote As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\vote.wav")
    Dim sonwall As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\wall.wav")
    Dim sonwell As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\well.wav")
    Dim sonwho As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\who.wav")
    Dim sonyell As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\yell.wav")
    Dim sonyen As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\yen.wav")
    Dim sonyet As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\yet.wav")
    Dim sonzap As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\zap.wav")
    Dim sonzip As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\zip.wav")
    Dim sonzoo As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\SOUNDS\zoo.wav")

    ''' <summary>
    ''' Each handler is tied by Handles to the control of the same name, so renaming a button
    ''' without updating this clause stops the code compiling.
    ''' </summary>
    Private Sub van_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles van.Click
        ' Play starts the sound and returns without waiting for it to finish, so the form stays
        ' responsive while it plays.
        sonvan.play()
    End Sub

    Private Sub vet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vet.Click
        sonvet.play()
    End Sub
    Private Sub vote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vote.Click
        sonvote.play()
    End Sub
    Private Sub wall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wall.Click
        sonwall.play()
    End Sub
    Private Sub well_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles well.Click
        sonwell.play()
    End Sub
    Private Sub who_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles who.Click
        sonwho.play()
    End Sub
    Private Sub yell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yell.Click
        sonyell.play()
    End Sub
    Private Sub yen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yen.Click
        sonyen.play()
    End Sub
    Private Sub yet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yet.Click
        sonyet.play()
    End Sub
    Private Sub zap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zap.Click
        sonzap.play()
    End Sub
    Private Sub zip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zip.Click
        sonzip.play()
    End Sub
    Private Sub zoo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoo.Click
        sonzoo.play()
    End Sub
    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        ' Disposing closes the window and frees this form instance, so it cannot be shown again; a
        ' new instance must be created to reopen the screen.
        Me.Dispose()
    End Sub
End Class
