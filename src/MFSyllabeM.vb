' Runs a syllable-reading screen with six syllable groups. Each group is one clickable control
' plus two companion controls suffixed 1 and 2. Clicking a group's main control plays its
' recording and leaves only that group's three controls visible, hiding the other fifteen. Because
' a hidden control cannot be clicked, choosing another syllable means pressing BtnAfficher first,
' which shows all eighteen controls again. The only state kept between clicks is which controls
' are visible.
Imports System.Media
Public Class MFSyllabeM
    Dim i As Integer
    ''' <summary>
    ''' These fields have no As clause, so they are typed Object and the play calls below are
    ''' resolved at run time. Each player is created once with the form and reused on every click.
    ''' The b-named controls map to m sounds: ba plays ma.wav, be plays me.wav, and so on through by
    ''' and my.wav.
    ''' </summary>
    Dim sonma = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ma.wav")
    Dim sonme = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\me.wav")
    Dim sonmi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\mi.wav")
    Dim sonmo = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\mo.wav")
    Dim sonmu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\mu.wav")
    Dim sonmy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\my.wav")

    ''' <summary>
    ''' Plays ma.wav, then keeps the ba group visible and hides the other five groups. After this
    ''' click, ba is the only syllable that can be clicked until BtnAfficher runs.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
        sonma.play()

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
    ''' Follows the same pattern as ba_Click, for the be group with me.wav. All six handlers set the
    ''' same eighteen flags, so adding or removing a group means editing every handler.
    ''' </summary>
    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click


        sonme.play()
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
    ''' Plays mi.wav and leaves only bi, bi1 and bi2 visible.
    ''' </summary>
    Private Sub bi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bi.Click
        sonmi.play()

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
    ''' Plays mo.wav and leaves only the bo group visible.
    ''' </summary>
    Private Sub bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bo.Click
        sonmo.play()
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
    ''' Plays mu.wav and leaves only the bu group visible.
    ''' </summary>
    Private Sub bu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bu.Click
        sonmu.play()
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
    ''' Plays my.wav and leaves only the by group visible.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
        sonmy.play()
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
    ''' This is the only handler that makes hidden groups visible again, so it is the way back after
    ''' any syllable click. It plays no sound.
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
