' Gives each of six syllables its own sound and its own group of three controls, and lets the user
' focus on one group at a time. Clicking the head control of a group plays that syllable's clip,
' keeps the group's three members visible and hides the other fifteen. BtnAfficher shows all
' eighteen again. The six players below are the only state the handlers share, and each player is
' used by one handler only.
Imports System.Media

Public Class MFSyllabeC
    Dim i As Integer
    ''' <summary>
    ''' Each player is built with a fixed absolute path when the form is created. These fields are
    ''' declared with Dim and no As clause, so they are typed Object. That means the lowercase play
    ''' calls are late-bound and need Option Strict Off. If a clip is missing, the error surfaces at
    ''' the play call, not here.
    ''' </summary>
    Dim sonca = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ca.wav")
    Dim sonce = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ce.wav")
    Dim sonci = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ci.wav")
    Dim sonco = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\co.wav")
    Dim soncu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\cu.wav")
    Dim soncy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\cy.wav")


    ''' <summary>
    ''' Clicking ba plays ca.wav, leaves ba, ba1 and ba2 shown, and hides the 15 members of the
    ''' other five groups. A hidden control can take no clicks, so after this only ba's group stays
    ''' usable until BtnAfficher runs. The other five handlers follow the same pattern, differing
    ''' only in the clip played and the group kept.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
        ' SoundPlayer.Play returns without waiting for the clip to finish, so the visibility
        ' changes below take effect while the sound is still playing.
        sonca.play()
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


    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
        sonce.play()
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
        sonci.play()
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
        sonco.play()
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
        soncu.play()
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
    ''' For example, clicking by plays cy.wav, and only by, by1 and by2 stay visible.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
        soncy.play()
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
    ''' This is the one path that makes hidden groups visible, and so clickable, again. It plays no
    ''' sound and leaves every group shown, whichever group was isolated before.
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
