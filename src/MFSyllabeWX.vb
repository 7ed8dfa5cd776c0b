''' <summary>
''' A syllable reading screen with six groups of three controls, named by the prefixes ba, be, bi,
''' bo, bu and by. Clicking a group's first control plays that group's recorded sound from a fixed
''' folder on drive C. It then leaves only that group's three controls visible. The display button
''' shows the ba, be, bi and bo groups together. Only the bu and by groups' own click handlers ever
''' set those two groups visible.
''' </summary>
Public Class MFSyllabeWX
    Private i As Integer
    ''' <summary>
    ''' These fields have no declared type, so they are Object and each play call is late-bound. The
    ''' constructor only stores the path. The wav file is read when Play first runs, so a missing
    ''' file raises an exception at the click, not when the form is created.
    ''' </summary>
    Private sonwa = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\wa.wav")
    Private sonwe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\we.wav")
    Private sonwi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\wi.wav")
    Private sonxe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\xe.wav")
    Private sonwu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\wu.wav")
    Private sonwy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\wy.wav")

    ''' <summary>
    ''' Hides the bu and by groups at startup. The ba, be, bi and bo groups keep the visibility set
    ''' for them in the designer.
    ''' </summary>
    Private Sub MFSyllabeWX_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        by.Visible = False
        by1.Visible = False
        by2.Visible = False
        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False
    End Sub

    Private Sub ba_Click(sender As System.Object, e As System.EventArgs) Handles ba.Click
        ' Every group handler follows this pattern: play the group's sound, then set all eighteen
        ' controls so that only the clicked group's three stay visible. Play returns after loading
        ' the file and plays the sound on another thread, so the controls change while the sound
        ' is still playing.
        sonwa.play()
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
        sonwe.play()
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
        sonwi.play()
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
        ' The bo group is wired to sonxe, so clicking it plays xe.wav.
        sonxe.play()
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
        ' The bu group plays wu.wav. Since bu itself is among the controls, this group must
        ' already be visible for the click to reach this handler.
        sonwu.play()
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
        ' The by group plays wy.wav. Once this runs, the by group stays shown until another group
        ' is clicked or the display button is pressed.
        sonwy.play()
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

    Private Sub BtnAfficher_Click(sender As System.Object, e As System.EventArgs) Handles BtnAfficher.Click
        ' Restores the first four groups together. For example, after a ba click has hidden be, bi
        ' and bo, this shows all twelve of those controls again.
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
        ' The bu and by groups are hidden here as well, which returns them to the state Load
        ' leaves them in.
        bu.Visible = False
        bu1.Visible = False
        bu2.Visible = False
        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

End Class
