''' <summary>
''' Gives six click handlers, each tied to one sound player; a click plays that player's syllable
''' recording and leaves visible only the clicked control and its two numbered companions, hiding
''' the other fifteen of the eighteen controls. BtnAfficher undoes this by showing all eighteen
''' again. The only shared state is the controls' visibility, so the handlers can run in any order,
''' and each handler fully sets all eighteen flags rather than depending on the previous state.
''' </summary>
Public Class MFSyllabeK
    Dim i As Integer
    ''' <summary>
    ''' The players are built with the form from fixed absolute paths, and the file is read when
    ''' Play is first called, so a missing recording shows up as an error on that click rather than
    ''' at startup. With no As clause these fields are Object, so the lowercase play() calls are
    ''' resolved late, at run time.
    ''' </summary>
    Dim sonka = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ka.wav")
    Dim sonke = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ke.wav")
    Dim sonki = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ki.wav")
    Dim sonko = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ko.wav")
    Dim sonku = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ku.wav")
    Dim sonky = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ky.wav")


    ''' <summary>
    ''' Play returns at once and the sound continues in the background while the visibility changes
    ''' apply. The ba handler plays sonka, whose file ends in ka.wav, so each handler's sound
    ''' follows the handler's own pairing rather than the control name. Because ba itself stays
    ''' visible, clicking it again replays the sound, while the hidden groups cannot be clicked
    ''' until BtnAfficher runs.
    ''' </summary>
    Private Sub ba_Click(sender As Object, e As EventArgs) Handles ba.Click
        sonka.play()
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
    ''' Same pattern for the be group with sonke. For example, after this click only be, be1 and be2
    ''' remain on screen.
    ''' </summary>
    Private Sub be_Click(sender As Object, e As EventArgs) Handles be.Click
        sonke.play()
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
    ''' Same pattern for the bi group with sonki.
    ''' </summary>
    Private Sub bi_Click(sender As Object, e As EventArgs) Handles bi.Click
        sonki.play()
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
    ''' Same pattern for the bo group with sonko.
    ''' </summary>
    Private Sub bo_Click(sender As Object, e As EventArgs) Handles bo.Click
        sonko.play()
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
    ''' Same pattern for the bu group with sonku.
    ''' </summary>
    Private Sub bu_Click(sender As Object, e As EventArgs) Handles bu.Click
        sonku.play()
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
    ''' Same pattern for the by group with sonky.
    ''' </summary>
    Private Sub by_Click(sender As Object, e As EventArgs) Handles by.Click
        sonky.play()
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
    ''' Shows all six groups without playing any sound. This is the only way back to the full grid
    ''' once a handler has hidden the other groups.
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
