' A form that plays a fixed anthem WAV file and switches its captions and anthem text between
' French and English.
Option Strict Off
Public Class Cameroun
    ''' <summary>
    ''' Declared without a type, so it is Object and Play is late-bound, which needs Option Strict
    ''' Off; playback runs asynchronously.
    ''' </summary>
    Dim HymneCameroun = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\HymneNational\hymne national.wav")
    Private Sub BtnChant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChant.Click
        HymneCameroun.Play()
    End Sub
    Private Sub BtnFrancais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFrancais.Click
        BtnChant.Text = "Chant"
        Republic.Text = "République du Cameroun"
        Paix.Text = "Paix - Travail - Patrie"
        ' Each language button raises its own text control in front, so the last one clicked stays
        ' visible.
        ChantFrancais.BringToFront()
    End Sub

    Private Sub BtnAnglais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnglais.Click
        BtnChant.Text = "Song"
        Republic.Text = "Republic of Cameroon"
        Paix.Text = "Peace - Work - Fatherland"
        ChantAnglais.BringToFront()
    End Sub
End Class
