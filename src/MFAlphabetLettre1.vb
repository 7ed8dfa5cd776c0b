' Plays a recorded letter of the alphabet whenever one of the letter controls LettreA to LettreZ
' becomes the active control, whether by click or by Tab. Each letter has its own SoundPlayer
' field, built when the form is created, and each Enter handler calls Play on the matching field;
' no other state is shared. Because the handlers run when a control gains focus rather than when
' it is clicked, moving through the letters with the keyboard speaks each one in turn.
Imports System.Media

Public Class MFAlphabetLettre1

    ''' <summary>
    ''' The constructor only records the path, and the file is read on the first Play. A missing or
    ''' unreadable file therefore raises an exception from Play inside the handler, not when the
    ''' form is built. The paths are absolute, so the sounds must sit in that folder on the machine
    ''' running the form.
    ''' </summary>
    Dim sonA As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\A.wav")
    Dim sonB As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\B.wav")
    Dim sonC As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\C.wav")
    Dim sonD As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\D.wav")
    Dim sonE As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\E.wav")
    Dim sonF As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\F.wav")
    Dim sonG As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\G.wav")
    Dim sonH As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\H.wav")
    Dim sonI As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\I.wav")
    Dim sonJ As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\J.wav")
    Dim sonK As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\K.wav")
    Dim sonL As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\L.wav")
    Dim sonM As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\M.wav")
    Dim sonN As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\N.wav")
    Dim sonO As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\O.wav")
    Dim sonP As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\P.wav")
    Dim sonQ As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Q.wav")
    Dim sonR As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\R.wav")
    Dim sonS As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\S.wav")
    Dim sonT As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\T.wav")
    Dim sonU As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\U.wav")
    Dim sonV As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\V.wav")
    Dim sonW As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\W.wav")
    Dim sonX As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\X.wav")
    Dim sonY As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Y.wav")
    ''' <summary>
    ''' All twenty-six fields follow one pattern: the letter in the field name matches the file
    ''' name, and the handler for control LettreZ uses sonZ. Adding a letter means adding a field, a
    ''' file and a handler together.
    ''' </summary>
    Dim sonZ As New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Z.wav")

    ''' <summary>
    ''' Play returns at once and the sound continues in the background, so the focus change is not
    ''' delayed. If a new letter is entered before the previous sound ends, that sound is cut off,
    ''' because Play replaces whatever this process is already playing.
    ''' </summary>
    Private Sub LettreA_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreA.Enter
        sonA.Play()
    End Sub

    Private Sub LettreB_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreB.Enter
        sonB.Play()
    End Sub

    Private Sub LettreC_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreC.Enter
        sonC.Play()
    End Sub

    Private Sub LettreD_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreD.Enter
        sonD.Play()
    End Sub
    Private Sub LettreE_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreE.Enter
        sonE.Play()
    End Sub
    Private Sub LettreF_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreF.Enter
        sonF.Play()
    End Sub
    Private Sub LettreG_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreG.Enter
        sonG.Play()
    End Sub
    Private Sub LettreH_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreH.Enter
        sonH.Play()
    End Sub
    Private Sub LettreI_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreI.Enter
        sonI.Play()
    End Sub
    Private Sub LettreJ_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreJ.Enter
        sonJ.Play()
    End Sub

    Private Sub LettreK_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreK.Enter
        sonK.Play()
    End Sub
    Private Sub LettreL_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreL.Enter
        sonL.Play()
    End Sub
    Private Sub LettreM_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreM.Enter
        sonM.Play()
    End Sub
    Private Sub LettreN_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreN.Enter
        sonN.Play()
    End Sub

    Private Sub LettreO_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreO.Enter
        sonO.Play()
    End Sub
    Private Sub LettreP_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreP.Enter
        sonP.Play()
    End Sub
    Private Sub LettreQ_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreQ.Enter
        sonQ.Play()
    End Sub
    Private Sub LettreR_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreR.Enter
        sonR.Play()
    End Sub
    Private Sub LettreS_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreS.Enter
        sonS.Play()
    End Sub
    Private Sub LettreT_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreT.Enter
        sonT.Play()
    End Sub

    Private Sub LettreU_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreU.Enter
        sonU.Play()
    End Sub
    Private Sub LettreV_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreV.Enter
        sonV.Play()
    End Sub
    Private Sub LettreW_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreW.Enter
        sonW.Play()
    End Sub

    ''' <summary>
    ''' As in every handler, the Handles clause binds this method to LettreX.Enter; the method name
    ''' plays no part in which event calls it.
    ''' </summary>
    Private Sub LettrX_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreX.Enter
        sonX.Play()
    End Sub
    Private Sub LettrY_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreY.Enter
        sonY.Play()
    End Sub
    Private Sub LettrZ_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreZ.Enter
        ' Entering LettreZ plays Z.wav. As with every handler, entering the same control again
        ' restarts the sound from its beginning.
        sonZ.Play()
    End Sub


End Class
