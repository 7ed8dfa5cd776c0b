' Presents six syllable controls, each paired with two companion controls (the base name plus "1"
' and "2"), and a sound player for each syllable. Clicking a syllable control plays its recording
' and leaves only that control's group of three visible. BtnAfficher makes all eighteen controls
' visible again. Because a hidden control cannot be clicked, after any syllable click only the
' selected group stays reachable until BtnAfficher is used. The handlers share only the six
' players.
Imports System.Media
Public Class MFSyllabeYZ
    Dim i As Integer
    ''' <summary>
    ''' Each player is built from a fixed absolute path when the form is created. The file is read
    ''' when Play is first called, so a missing file shows up at that point rather than here.
    ''' </summary>
    Dim sonya = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ya.wav")
    Dim sonye = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ye.wav")
    Dim sonyo = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\yo.wav")
    Dim sonza = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\za.wav")
    Dim sonzi = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\zi.wav")
    Dim sonzo = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\zo.wav")

    ''' <summary>
    ''' Plays the "ya" recording, then shows the ba group and hides the other five groups. The five
    ''' handlers below follow the same pattern, each with its own sound and group.
    ''' </summary>
    Private Sub ba_Click(sender As System.Object, e As System.EventArgs) Handles ba.Click
        sonya.play()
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
    ''' The be control is paired with the "ye" recording.
    ''' </summary>
    Private Sub be_Click(sender As System.Object, e As System.EventArgs) Handles be.Click
        sonye.play()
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
    ''' The bi control is paired with the "yo" recording, not with a file named after the control.
    ''' </summary>
    Private Sub bi_Click(sender As System.Object, e As System.EventArgs) Handles bi.Click
        sonyo.play()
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
    ''' The bo control is paired with the "za" recording. This is where the control names move from
    ''' the y sounds to the z sounds.
    ''' </summary>
    Private Sub bo_Click(sender As System.Object, e As System.EventArgs) Handles bo.Click
        sonza.play()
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
    ''' The bu control is paired with the "zi" recording.
    ''' </summary>
    Private Sub bu_Click(sender As System.Object, e As System.EventArgs) Handles bu.Click
        sonzi.play()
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
    ''' The by control is paired with the "zo" recording. Like the other handlers, it sets all
    ''' eighteen Visible flags explicitly, so the result does not depend on which group was showing
    ''' before.
    ''' </summary>
    Private Sub by_Click(sender As System.Object, e As System.EventArgs) Handles by.Click
        sonzo.play()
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
    ''' Restores the full layout by making every group visible, which undoes the hiding done by any
    ''' syllable click. It plays no sound.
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
