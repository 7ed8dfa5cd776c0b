' A syllable-reading form where each of five clickable controls plays its own recorded syllable
' and leaves only its own row of three controls visible, hiding the other twelve. The five sound
' players are created with the form and shared by the click handlers, and the "Afficher" button
' shows all fifteen controls again.
Imports System.StringComparer
Public Class MFSyllabeF
    Dim i As Integer
    ''' <summary>
    ''' Declared without As, so these fields are typed Object and the Play calls below are
    ''' late-bound. The WAV files are not read when the player is created, only when Play is first
    ''' called.
    ''' </summary>
    Dim sonfa = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\fa.wav")
    Dim sonfe = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\fe.wav")
    Dim sonfi = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\fi.wav")
    Dim sonfo = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\fo.wav")
    Dim sonfu = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\fu.wav")

    ''' <summary>
    ''' A row is a control plus its "1" and "2" controls. Every handler sets all fifteen Visible
    ''' flags explicitly, so the result does not depend on which row was showing before. Adding a
    ''' row means updating all five handlers and BtnAfficher.
    ''' </summary>
    Private Sub ba_Click(sender As Object, e As EventArgs) Handles ba.Click
        ' Play returns at once and the sound keeps playing while the visibility changes below run.
        sonfa.play()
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
    End Sub

    Private Sub be_Click(sender As Object, e As EventArgs) Handles be.Click
        sonfe.play()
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
    End Sub

    Private Sub bi_Click(sender As Object, e As EventArgs) Handles bi.Click
        sonfi.play()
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
    End Sub

    Private Sub bo_Click(sender As Object, e As EventArgs) Handles bo.Click
        sonfo.play()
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
    End Sub

    Private Sub bu_Click(sender As Object, e As EventArgs) Handles bu.Click
        sonfu.play()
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
    End Sub

    ''' <summary>
    ''' Only this handler brings back rows hidden by a syllable click.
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
    End Sub
End Class
