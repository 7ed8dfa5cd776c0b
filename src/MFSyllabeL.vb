''' <summary>
''' Plays one recorded syllable per click and narrows the display to that syllable's controls. The
''' six syllable click handlers each start one of the shared SoundPlayer fields and then set
''' visibility on the same eighteen controls. Those controls form six groups, each a base control
''' plus its 1 and 2 companions, and only the clicked group stays shown. A hidden control cannot be
''' clicked, so after a syllable click only that group's handler and BtnAfficher_Click remain
''' reachable; the latter shows all eighteen again. No handler relies on an earlier one, because
''' each writes every visibility flag itself.
''' </summary>
Public Class MFSyllabeL
    Dim i As Integer
    ''' <summary>
    ''' The players are declared without a type, so they are Object and the play calls below bind
    ''' late at run time. The path is only stored here and the WAV is read on first play, so a
    ''' missing file fails on the click rather than when the class is built.
    ''' </summary>
    Dim sonla = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\la.wav")
    Dim sonle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\le.wav")
    Dim sonli = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\li.wav")
    Dim sonlo = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\lo.wav")
    Dim sonlu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\lu.wav")
    Dim sonly = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ly.wav")

    Private Sub ba_Click(sender As System.Object, e As System.EventArgs) Handles ba.Click
        ' Play returns at once and plays asynchronously, so the visibility changes below take
        ' effect while the syllable is still sounding.
        sonla.play()
        ' The clicked control is already visible, but it is set anyway so that each handler writes
        ' all eighteen flags and leaves the same end state whatever was shown before.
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

    Private Sub be_Click(sender As System.Object, e As System.EventArgs) Handles be.Click
        sonle.play()
        ' This follows the ba_Click pattern with the be group shown. A new syllable group needs
        ' its three lines added to every handler, and each handler must keep its True block on its
        ' own group only.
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

    Private Sub bi_Click(sender As System.Object, e As System.EventArgs) Handles bi.Click
        sonli.play()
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

    Private Sub bo_Click(sender As System.Object, e As System.EventArgs) Handles bo.Click
        sonlo.play()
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

    Private Sub bu_Click(sender As System.Object, e As System.EventArgs) Handles bu.Click
        sonlu.play()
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

    Private Sub by_Click(sender As System.Object, e As System.EventArgs) Handles by.Click
        sonly.play()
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
    ''' This handler plays no sound and undoes any handler's narrowing. It is the only way back to
    ''' the full set, since hidden syllable controls receive no clicks.
    ''' </summary>
    Private Sub BtnAfficher_Click(sender As System.Object, e As System.EventArgs) Handles BtnAfficher.Click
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
