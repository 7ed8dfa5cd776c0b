' Plays a spoken syllable and narrows the form down to one syllable group. Each of the six
' syllable click handlers starts its matching SoundPlayer and leaves only that button and its two
' numbered companions visible, hiding the other fifteen controls. Since only the clicked group
' stays on screen, BtnAfficher must be clicked to show all eighteen controls again before another
' syllable can be chosen. The players are built once in the constructor and shared by the handlers
' for the form's lifetime.
Imports System.Media

Public Class MFSyllabeT

    Dim i As Integer

    ''' <summary>
    ''' Declared without As, so each is Object and the later play calls are resolved by late binding
    ''' at run time, which needs Option Strict Off; a misspelled member name would only fail when
    ''' the button is clicked.
    ''' </summary>
    Dim sonta, sonte, sonti, sonto, sontu, sonty

    Sub New()

        ' Constructing a SoundPlayer only records the absolute path; the file is read on the first
        ' Play, so a missing file surfaces at the click rather than at form creation.
        sonta = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ta.wav")
        sonte = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\te.wav")
        sonti = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ti.wav")
        sonto = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\to.wav")
        sontu = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\tu.wav")
        sonty = New SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\ty.wav")

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every syllable handler follows this pattern: play its own sound, set its own group to True
    ''' and the five other groups to False, so after any click exactly three of the eighteen
    ''' controls are shown.
    ''' </summary>
    Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click

        ' Play returns at once and plays on another thread, so the visibility changes below happen
        ' while the sound is still playing.
        sonta.play()

        ba.Visible = True
        ba1.Visible = True
        ba2.Visible = True

        'cacher tout le reste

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

        sonte.play()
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

        sonti.play()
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

        sonto.play()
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

        sontu.play()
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
    ''' As the last group, by hides ba through bu before showing its own three controls, mirroring
    ''' the other handlers.
    ''' </summary>
    Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click

        sonty.play()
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
    ''' Restores all six groups without playing a sound; this is the only handler that makes more
    ''' than one syllable button clickable again.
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
