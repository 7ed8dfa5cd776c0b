' A form for a syllable-listening exercise: six sound players each point at a fixed wave file
' path, and six click handlers pair one player with one group of three controls (for example ba,
' ba1, ba2). Clicking a group's first control plays its sound and leaves only that group visible,
' hiding the other fifteen controls. Hidden controls cannot be clicked, so after one choice the
' user reaches another syllable only through BtnAfficher, which makes all eighteen controls
' visible again.
Imports System.Media

Public Class MFSyllabeS
    Dim i As Integer
    ''' <summary>
    ''' Declared without As, so each player field is typed Object and the play calls below are bound
    ''' at run time; the constructor only stores the path, so a missing or unreadable file shows up
    ''' when play is first called, not when the form is created.
    ''' </summary>
    Dim sonsa = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\sa.wav")
    Dim sonse = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\se.wav")
    Dim sonsi = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\si.wav")
    Dim sonso = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\so.wav")
    Dim sonsu = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\su.wav")
    Dim sonsy = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\sy.wav")
    ''' <summary>
    ''' Each syllable handler follows the same pattern, so adding a seventh group means adding its
    ''' three controls as hidden lines to every other handler and as shown lines to BtnAfficher.
    ''' </summary>
    Private Sub ba_Click(sender As Object, e As EventArgs) Handles ba.Click
        ' SoundPlayer.Play loads the file if it has not been loaded yet and plays it on another
        ' thread, so the visibility changes below run without waiting for the sound to end.
        sonsa.play()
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

    Private Sub be_Click(sender As Object, e As EventArgs) Handles be.Click
        sonse.play()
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

    Private Sub bi_Click(sender As Object, e As EventArgs) Handles bi.Click
        sonsi.play()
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

    Private Sub bo_Click(sender As Object, e As EventArgs) Handles bo.Click
        sonso.play()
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

    Private Sub bu_Click(sender As Object, e As EventArgs) Handles bu.Click
        sonsu.play()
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

    Private Sub by_Click(sender As Object, e As EventArgs) Handles by.Click
        sonsy.play()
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
    ''' Resets the exercise: shows every group without playing any sound, and it is the only way
    ''' back to the full set once a syllable handler has hidden the others.
    ''' </summary>
    Private Sub BtnAfficher_Click(sender As Object, e As EventArgs) Handles BtnAfficher.Click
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
