''' <summary>
''' Lets the user hear and isolate the French syllables built on the letter b. Six sound players,
''' one per vowel, are created with the form from fixed WAV paths. Each syllable has a group of
''' three controls (for example ba, ba1 and ba2). Clicking a syllable's main control plays its
''' sound, shows its own group and hides the other five groups. BtnAfficher brings all six groups
''' back, which is the only way to reach the hidden syllables again.
''' </summary>
Public Class MFSyllabeB

    ' déclaration de la variable i
    Dim i As Integer
    ''' <summary>
    ''' Each field is typed Object, so the later play() calls are late-bound and need Option Strict
    ''' Off. The path is only stored here; SoundPlayer reads the file when play is first called, so
    ''' a missing file shows up as an exception inside a click handler rather than when the form is
    ''' created.
    ''' </summary>
    Dim sonba As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ba.wav")
    Dim sonbe As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\be.wav")
    Dim sonbi As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\bi.wav")
    Dim sonbo As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\bo.wav")
    Dim sonbu As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\bu.wav")
    Dim sonby As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\by.wav")

    ''' <summary>
    ''' Sets all eighteen controls explicitly rather than tracking the previous choice, so the
    ''' result is the same whatever was visible before. Once the other groups are hidden they cannot
    ''' be clicked, so the user stays on ba until BtnAfficher is pressed.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
        ' SoundPlayer.Play returns without waiting for the sound to end, so the controls change
        ' while the syllable is still playing.
        sonba.play()
        ba.Visible = True
        ba1.Visible = True
        ba2.Visible = True

        be.Visible = False
        be1.Visible = False
        be2.Visible = False

        bi.Visible = False
        bi1.Visible = False
        bi2.Visible = False

        bo.Visible = False
        bo1.Visible = False
        bo2.Visible = False


        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern as ba_Click with be as the only visible group. If a syllable group is added,
    ''' every handler needs its three lines, or it will stay visible after another syllable is
    ''' chosen.
    ''' </summary>
    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
        sonbe.play()
        ba.Visible = False
        ba1.Visible = False
        ba2.Visible = False

        be.Visible = True
        be1.Visible = True
        be2.Visible = True

        bi.Visible = False
        bi1.Visible = False
        bi2.Visible = False

        bo.Visible = False
        bo1.Visible = False
        bo2.Visible = False


        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    Private Sub bi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bi.Click
        sonbi.play()

        ba.Visible = False
        ba1.Visible = False
        ba2.Visible = False

        be.Visible = False
        be1.Visible = False
        be2.Visible = False

        bi.Visible = True
        bi1.Visible = True
        bi2.Visible = True

        bo.Visible = False
        bo1.Visible = False
        bo2.Visible = False


        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    Private Sub bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bo.Click
        sonbo.play()
        ba.Visible = False
        ba1.Visible = False
        ba2.Visible = False

        be.Visible = False
        be1.Visible = False
        be2.Visible = False

        bi.Visible = False
        bi1.Visible = False
        bi2.Visible = False

        bo.Visible = True
        bo1.Visible = True
        bo2.Visible = True


        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    Private Sub bu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bu.Click
        sonbu.play()
        ba.Visible = False
        ba1.Visible = False
        ba2.Visible = False

        be.Visible = False
        be1.Visible = False
        be2.Visible = False

        bi.Visible = False
        bi1.Visible = False
        bi2.Visible = False

        bo.Visible = False
        bo1.Visible = False
        bo2.Visible = False


        bu.Visible = True
        bu1.Visible = True
        bu2.Visible = True

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    ''' <summary>
    ''' The last syllable handler; like the others it leaves exactly one group of three controls
    ''' visible.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
        sonby.play()
        ba.Visible = False
        ba1.Visible = False
        ba2.Visible = False

        be.Visible = False
        be1.Visible = False
        be2.Visible = False

        bi.Visible = False
        bi1.Visible = False
        bi2.Visible = False

        bo.Visible = False
        bo1.Visible = False
        bo2.Visible = False


        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False

        by.Visible = True
        by1.Visible = True
        by2.Visible = True
    End Sub

    ''' <summary>
    ''' Shows all eighteen controls without playing any sound. This undoes the hiding done by the
    ''' syllable handlers so any syllable can be clicked again.
    ''' </summary>
    Private Sub BtnAfficher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAfficher.Click
        ba.Visible = True
        ba1.Visible = True
        ba2.Visible = True

        be.Visible = True
        be1.Visible = True
        be2.Visible = True

        bi.Visible = True
        bi1.Visible = True
        bi2.Visible = True

        bo.Visible = True
        bo1.Visible = True
        bo2.Visible = True


        bu.Visible = True
        bu1.Visible = True
        bu2.Visible = True

        by.Visible = True
        by1.Visible = True
        by2.Visible = True
    End Sub
End Class
