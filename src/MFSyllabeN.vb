''' <summary>
''' Plays a French syllable recording and narrows the display to one group of three controls. Each
''' of the six syllable handlers plays its own shared SoundPlayer field and then sets all eighteen
''' Visible flags: its own group (such as ba, ba1, ba2) is shown and the other five groups are
''' hidden. BtnAfficher_Click is the only handler that shows every group again. Because hidden
''' controls cannot be clicked, the usual order is to pick a syllable and then press BtnAfficher
''' before picking another.
''' </summary>
Public Class MFSyllabeN

    Dim i As Integer
    ''' <summary>
    ''' Each player is bound to a fixed absolute path under C:\SYVEBEX and reads its file only on
    ''' the first Play, so a missing file raises an exception inside the click handler rather than
    ''' when the form is created. These fields have no As clause, so they are typed Object and the
    ''' lowercase play() calls are resolved at run time.
    ''' </summary>
    Dim sonna = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\na.wav")
    Dim sonne = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ne.wav")
    Dim sonni = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ni.wav")
    Dim sonno = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\no.wav")
    Dim sonnu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\nu.wav")
    Dim sonny = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ny.wav")

    ''' <summary>
    ''' ba plays na.wav, since the sound names use n while the control names use b. All eighteen
    ''' flags are set explicitly, so the result never depends on the previous state: after bi and
    ''' then BtnAfficher and then ba, only ba, ba1 and ba2 remain visible.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
        ' Play returns at once, so the visibility changes below happen while the sound is still
        ' playing.
        sonna.play()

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
    ''' be_Click follows the same pattern with ne.wav, leaving only be, be1 and be2 visible.
    ''' </summary>
    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
        sonne.play()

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
    ''' bi_Click plays ni.wav and keeps only the bi group.
    ''' </summary>
    Private Sub bi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bi.Click
        sonni.play()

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
    ''' bo_Click plays no.wav and keeps only the bo group.
    ''' </summary>
    Private Sub bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bo.Click
        sonno.play()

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
    ''' bu_Click plays nu.wav and keeps only the bu group.
    ''' </summary>
    Private Sub bu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bu.Click
        sonnu.play()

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
    ''' by_Click plays ny.wav and keeps only the by group.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
        sonny.play()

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
    ''' Shows all eighteen controls again without playing any sound, which makes the five groups
    ''' hidden by a syllable click clickable once more.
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
