''' <summary>
''' A form that plays a recorded syllable and narrows the view to one group of controls. Six
''' handlers each play one of six SoundPlayer fields and then show their own group of three controls
''' (for example ba, ba1 and ba2) while hiding the other fifteen. The players are created with the
''' form and shared by the handlers. BtnAfficher_Click undoes any narrowing by making all eighteen
''' controls visible again.
''' </summary>
Public Class MFSyllabeD
    Dim i As Integer
    ''' <summary>
    ''' With this constructor the wav file is only located, not read; it is loaded when Play is
    ''' first called, so a missing or unreadable file fails at that click and not when the form is
    ''' built.
    ''' </summary>
    Dim sonda = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\da.wav")
    Dim sonde = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\de.wav")
    Dim sondi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\di.wav")
    Dim sondo = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\do.wav")
    Dim sondu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\du.wav")
    Dim sondy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\dy.wav")

    ''' <summary>
    ''' Every syllable handler sets all eighteen Visible flags explicitly, so the result does not
    ''' depend on the previous click: after a click on ba, only ba, ba1 and ba2 remain shown. The
    ''' clicked control keeps itself visible, so the same sound can be replayed.
    ''' </summary>
    Private Sub ba_Click(sender As System.Object, e As System.EventArgs) Handles ba.Click
        ' Play starts the sound asynchronously and returns at once, so the visibility changes
        ' below happen while the syllable is still playing.
        sonda.play()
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
    ''' Same pattern as ba_Click, but plays sonde and keeps only the be group shown.
    ''' </summary>
    Private Sub be_Click(sender As System.Object, e As System.EventArgs) Handles be.Click
        sonde.play()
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
    ''' Same pattern, playing sondi and keeping only the bi group shown.
    ''' </summary>
    Private Sub bi_Click(sender As System.Object, e As System.EventArgs) Handles bi.Click
        sondi.play()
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
    ''' Same pattern, playing sondo and keeping only the bo group shown.
    ''' </summary>
    Private Sub bo_Click(sender As System.Object, e As System.EventArgs) Handles bo.Click
        sondo.play()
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
    ''' Same pattern, playing sondu and keeping only the bu group shown.
    ''' </summary>
    Private Sub bu_Click(sender As System.Object, e As System.EventArgs) Handles bu.Click
        sondu.play()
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
    ''' Same pattern, playing sondy and keeping only the by group shown.
    ''' </summary>
    Private Sub by_Click(sender As System.Object, e As System.EventArgs) Handles by.Click
        sondy.play()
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
    ''' Restores all six groups without playing any sound. A hidden control cannot raise Click, so
    ''' after a syllable click this is the only handler here that brings the other five groups back.
    ''' Adding a seventh syllable group would need its controls listed here and in every handler
    ''' above.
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
