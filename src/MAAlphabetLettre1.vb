Public Class MAAlphabetLettre1
    ''' <summary>
    ''' Only used in building Son's path below, so its value matters only at the moment the field
    ''' initializers run when the form is constructed; assigning it later does not change which file
    ''' Son plays.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Each letter field is declared without an As clause, so it is typed Object, and its Play call
    ''' is resolved at run time. A SoundPlayer only stores the fixed absolute path here and reads
    ''' the .wav when Play is first called, so a missing file raises an error on the first Enter
    ''' rather than at form creation.
    ''' </summary>
    Private sonA = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\A.wav")
    Private sonB = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\B.wav")
    Private sonC = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\C.wav")
    Private sonD = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\D.wav")
    Private sonE = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\E.wav")
    Private sonF = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\F.wav")
    Private sonG = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\G.wav")
    Private sonH = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\H.wav")
    Private sonI = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\I.wav")
    Private sonJ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\J.wav")
    Private sonK = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\K.wav")
    Private sonL = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\L.wav")
    Private sonM = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\M.wav")
    Private sonN = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\N.wav")
    Private sonO = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\O.wav")
    Private sonP = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\P.wav")
    Private sonQ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Q.wav")
    Private sonR = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\R.wav")
    Private sonS = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\S.wav")
    Private sonT = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\T.wav")
    Private sonU = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\U.wav")
    Private sonV = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\V.wav")
    Private sonW = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\W.wav")
    Private sonX = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\X.wav")
    Private sonY = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Y.wav")
    ''' <summary>
    ''' The 26 letter players map one to one onto the LettreA to LettreZ controls through the
    ''' Handles clauses below, and the file name matches the letter. Adding or renaming a letter
    ''' therefore means changing a field, its path and its handler together.
    ''' </summary>
    Private sonZ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Z.wav")
    ''' <summary>
    ''' Unlike the letter paths, this one is not absolute; it is the concatenation of chemin with a
    ''' path starting at the SYVEBEX folder.
    ''' </summary>
    Private Son = New System.Media.SoundPlayer(chemin + "\SYVEBEX\Audio\MOTS ANGLAIS\click on a letter.wav")
    ''' <summary>
    ''' Enter fires whenever the control becomes the form's active control, whether by mouse click
    ''' or by Tab, so moving through the letters with the keyboard speaks each one in turn. Play
    ''' returns at once and plays on another thread, and starting a new sound stops the one already
    ''' playing, so quick moves cut a letter off.
    ''' </summary>
    Private Sub LettreA_enter(sender As System.Object, e As System.EventArgs) Handles LettreA.Enter
        sonA.Play()
    End Sub
    Private Sub LettreB_enter(sender As System.Object, e As System.EventArgs) Handles LettreB.Enter
        sonB.Play()
    End Sub
    Private Sub LettreC_enter(sender As System.Object, e As System.EventArgs) Handles LettreC.Enter
        sonC.Play()
    End Sub
    Private Sub LettreD_enter(sender As System.Object, e As System.EventArgs) Handles LettreD.Enter
        sonD.Play()
    End Sub
    Private Sub LettreE_enter(sender As System.Object, e As System.EventArgs) Handles LettreE.Enter
        sonE.Play()
    End Sub
    Private Sub LettreF_enter(sender As System.Object, e As System.EventArgs) Handles LettreF.Enter
        sonF.Play()
    End Sub
    Private Sub LettreG_enter(sender As System.Object, e As System.EventArgs) Handles LettreG.Enter
        sonG.Play()
    End Sub
    Private Sub LettreH_enter(sender As System.Object, e As System.EventArgs) Handles LettreH.Enter
        sonH.Play()
    End Sub
    Private Sub LettreI_enter(sender As System.Object, e As System.EventArgs) Handles LettreI.Enter
        sonI.Play()
    End Sub
    Private Sub LettreJ_enter(sender As System.Object, e As System.EventArgs) Handles LettreJ.Enter
        sonJ.Play()
    End Sub
    Private Sub LettreK_enter(sender As System.Object, e As System.EventArgs) Handles LettreK.Enter
        sonK.Play()
    End Sub
    Private Sub LettreL_enter(sender As System.Object, e As System.EventArgs) Handles LettreL.Enter
        sonL.Play()
    End Sub
    Private Sub LettreM_enter(sender As System.Object, e As System.EventArgs) Handles LettreM.Enter
        sonM.Play()
    End Sub
    Private Sub LettreN_enter(sender As System.Object, e As System.EventArgs) Handles LettreN.Enter
        sonN.Play()
    End Sub
    Private Sub LettreO_enter(sender As System.Object, e As System.EventArgs) Handles LettreO.Enter
        sonO.Play()
    End Sub
    Private Sub LettreP_enter(sender As System.Object, e As System.EventArgs) Handles LettreP.Enter
        sonP.Play()
    End Sub
    Private Sub LettreQ_enter(sender As System.Object, e As System.EventArgs) Handles LettreQ.Enter
        sonQ.Play()
    End Sub
    Private Sub LettreR_enter(sender As System.Object, e As System.EventArgs) Handles LettreR.Enter
        sonR.Play()
    End Sub
    Private Sub LettreS_enter(sender As System.Object, e As System.EventArgs) Handles LettreS.Enter
        sonS.Play()
    End Sub
    Private Sub LettreT_enter(sender As System.Object, e As System.EventArgs) Handles LettreT.Enter
        sonT.Play()
    End Sub
    Private Sub LettreU_enter(sender As System.Object, e As System.EventArgs) Handles LettreU.Enter
        sonU.Play()
    End Sub
    Private Sub LettreV_enter(sender As System.Object, e As System.EventArgs) Handles LettreV.Enter
        sonV.Play()
    End Sub
    Private Sub LettreW_enter(sender As System.Object, e As System.EventArgs) Handles LettreW.Enter
        sonW.Play()
    End Sub
    ''' <summary>
    ''' The handler names for X, Y and Z differ in spelling from the others, but only the Handles
    ''' clause ties a method to its control, so these still run for LettreX, LettreY and LettreZ.
    ''' </summary>
    Private Sub LettrX_enter(sender As System.Object, e As System.EventArgs) Handles LettreX.Enter
        sonX.Play()
    End Sub
    Private Sub LettrY_enter(sender As System.Object, e As System.EventArgs) Handles LettreY.Enter
        sonY.Play()
    End Sub
    Private Sub LettrZ_enter(sender As System.Object, e As System.EventArgs) Handles LettreZ.Enter
        sonZ.Play()
    End Sub
    ''' <summary>
    ''' Plays the spoken prompt once as the form loads, before any letter is entered. Because Son is
    ''' a field, it is built with the form, and a form instance that is shown again does not rebuild
    ''' it.
    ''' </summary>
    Private Sub MAAlphabetLettre1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Son.Play()
    End Sub

End Class
