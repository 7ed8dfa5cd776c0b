' Plays French syllable recordings and shows the group of three controls that goes with the
' clicked syllable (the base control plus its "1" and "2" companions). Each click handler plays
' its sound from a player field created with the form. It then sets the Visible flag of all six
' groups, so only its own group stays shown. BtnAfficher reveals five groups at once but keeps the
' by group hidden, as the Load handler does at start.
Imports System.Media

Public Class MFSyllabeJ
    Dim i As Integer
    ''' <summary>
    ''' Each player is declared without a type, so the field is Object and its play calls are
    ''' resolved at run time. The path is absolute and fixed, and a missing file shows up only when
    ''' play tries to load it.
    ''' </summary>
    Dim sonja = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ja.wav")
    Dim sonje = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\je.wav")
    Dim sonji = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ji.wav")
    Dim sonjo = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\jo.wav")
    Dim sonju = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ju.wav")
    Dim sonjy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ja.wav")

    ''' <summary>
    ''' Hides the by group before the form is first shown. The other five groups keep their designer
    ''' visibility until a button is clicked.
    ''' </summary>
    Private Sub MFSyllabeJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub

    ''' <summary>
    ''' Plays the ja sound and shows only the ba group. The five handlers after it follow the same
    ''' pattern: each turns on one group and turns off the other five, so after any of them exactly
    ''' one group is visible.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
        ' Play returns at once and the sound runs in the background, so the visibility changes
        ' below take effect while it is still playing.
        sonja.play()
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
    ''' Same pattern as ba_Click, for the je sound and the be group.
    ''' </summary>
    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
        sonje.play()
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
    ''' Same pattern, for the ji sound and the bi group.
    ''' </summary>
    Private Sub bi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bi.Click
        sonji.play()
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
    ''' Same pattern, for the jo sound and the bo group.
    ''' </summary>
    Private Sub bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bo.Click
        sonjo.play()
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
    ''' Same pattern, for the ju sound and the bu group.
    ''' </summary>
    Private Sub bu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bu.Click
        sonju.play()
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
    ''' Plays the sonjy player and makes the by group the only one shown.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
        sonjy.play()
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
    ''' Shows every group except by and plays no sound, replacing whatever single group an earlier
    ''' click left visible.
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
        ' Hiding by here also undoes an earlier by_Click, so after this button the visible set is
        ' always the same five groups.
        by.Visible = False
        by1.Visible = False
        by2.Visible = False
    End Sub
End Class
