''' <summary>
''' Form for practising the French syllables that start with g. It keeps six sound players as shared
''' state, one per syllable, each built from a fixed absolute path to a .wav file. Each of the six
''' syllable click handlers plays its sound, keeps its own group of controls visible and hides every
''' other group. Hidden controls cannot be clicked, so once one syllable is picked, the show-all
''' button is the only way back to the other syllables.
''' </summary>
Public Class MFSyllabeG
    Dim i As Integer
    ''' <summary>
    ''' Each player only stores its file path here; the sound file itself is read when play is first
    ''' called, so a wrong path surfaces on the first click, not when the form is built.
    ''' </summary>
    Dim songa = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ga.wav")
    Dim songe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ge.wav")
    Dim songi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\gi.wav")
    Dim songo = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\go.wav")
    Dim songu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\gu.wav")
    Dim songy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\gy.wav")
    ''' <summary>
    ''' All six syllable handlers follow the same pattern and differ only in which sound plays and
    ''' which group is set to True. For example, clicking be after ba hides ba, ba1 and ba2 and
    ''' shows be, be1 and be2. Any new group of controls has to be added to every handler and to the
    ''' show-all button.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ba.Click
        ' The sound plays on its own thread, so the visibility changes below happen while it is
        ' still playing.
        songa.play()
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
        ' The u group has four controls where the other groups have three; bu3 must be handled
        ' wherever the bu group is.
        bu3.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    Private Sub be_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles be.Click
        songe.play()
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
        bu3.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub
    Private Sub bi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bi.Click
        songi.play()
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
        bu3.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    Private Sub bo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bo.Click
        songo.play()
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
        bu3.Visible = False

        by.Visible = False
        by1.Visible = False
        by2.Visible = False

    End Sub
    Private Sub bu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bu.Click
        songu.play()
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
        bu3.Visible = True
        ' The y group is hidden here as in the other handlers, even though no blank line separates
        ' it from the u group.
        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub
    Private Sub by_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles by.Click
        songy.play()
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
        bu3.Visible = False

        by.Visible = True
        by1.Visible = True
        by2.Visible = True
    End Sub
    ''' <summary>
    ''' Shows all nineteen controls and plays nothing. It is the only handler that restores groups
    ''' hidden by an earlier syllable click.
    ''' </summary>
    Private Sub BtnAfficher_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAfficher.Click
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
        bu3.Visible = True
        by.Visible = True
        by1.Visible = True
        by2.Visible = True

    End Sub

End Class
