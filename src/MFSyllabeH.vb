''' <summary>
''' Drives a syllable-reading screen with six groups of three controls, paired with six sound
''' players that each hold one recorded syllable. Clicking a group's lead control plays its syllable
''' and hides every other group, so that group is left alone on screen. The show-all button restores
''' all eighteen controls. The handlers share no state beyond the players and the controls'
''' visibility. After a pick, another syllable can be chosen only once everything is shown again.
''' </summary>
Public Class MFSyllabeH
    Dim i As Integer
    ''' <summary>
    ''' Each player points at a fixed absolute path on the C drive, so the audio folder must exist
    ''' there. The wav is read from disk when Play is first called, not when the form is built.
    ''' </summary>
    Dim sonha = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ha.wav")
    Dim sonhe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\he.wav")
    Dim sonhi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\hi.wav")
    Dim sonho = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ho.wav")
    Dim sonhu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\hu.wav")
    Dim sonhy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\hy.wav")


    ''' <summary>
    ''' Plays the ha recording and keeps only the ba, ba1 and ba2 group visible. Because the other
    ''' five lead controls become hidden, the user cannot pick a second syllable until BtnAfficher
    ''' is clicked. Play returns at once while the sound keeps playing.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
        sonha.Play()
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
    ''' Same pattern as ba_Click: plays he and leaves only be, be1 and be2 showing, with the other
    ''' fifteen controls hidden.
    ''' </summary>
    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
        sonhe.Play()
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

    ''' <summary>
    ''' Plays hi, and only the bi group stays visible.
    ''' </summary>
    Private Sub bi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bi.Click
        sonhi.Play()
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

    ''' <summary>
    ''' Plays ho, and only the bo group stays visible.
    ''' </summary>
    Private Sub bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bo.Click
        sonho.Play()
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

    ''' <summary>
    ''' Plays hu, and only the bu group stays visible.
    ''' </summary>
    Private Sub bu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bu.Click
        sonhu.Play()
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
    ''' Plays hy and isolates the by group, the last of the six.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
        sonhy.Play()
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
    ''' Resets the screen by showing all eighteen controls without playing any sound. It is the only
    ''' handler that makes hidden lead controls clickable again, for example after by_Click has
    ''' hidden ba through bu.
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
