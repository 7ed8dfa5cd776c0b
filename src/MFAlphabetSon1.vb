''' <summary>
''' Speaks a letter of the alphabet whenever keyboard or mouse focus moves onto that letter's
''' control on this form. The constructor builds one SoundPlayer per letter and keeps it in the
''' matching field. It builds the form's controls only after that. Each Enter handler is tied by its
''' Handles clause to one letter control and does nothing but call Play on its player. The fields
''' are therefore the only state shared between construction and the handlers. No audio is read up
''' front: SoundPlayer loads each file from disk the first time that player's Play runs.
''' </summary>
Public Class MFAlphabetSon1
    ''' <summary>
    ''' Fields declared with Dim and no As clause are private and typed Object. Each one holds a
    ''' SoundPlayer only at run time, so the Play calls below are late-bound. A misspelled member
    ''' would fail when the handler runs, not at compile time.
    ''' </summary>
    Dim sonA
    Dim sonB
    Dim sonC
    Dim sonD
    Dim sonE
    Dim sonF
    Dim sonG
    Dim sonH
    Dim sonI
    Dim sonJ
    Dim sonK
    Dim sonL
    Dim sonM
    Dim sonN
    Dim sonO
    Dim sonP
    Dim sonQ
    Dim sonR
    Dim sonS
    Dim sonT
    Dim sonU
    Dim sonV
    Dim sonW
    Dim sonX
    Dim sonY
    Dim sonZ

    ''' <summary>
    ''' All 26 players are assigned before InitializeComponent creates and wires the letter
    ''' controls. This means no Enter handler can run while its field is still Nothing.
    ''' </summary>
    Public Sub New()
        ' The SoundPlayer constructor only stores the path. Paths are absolute, so sounds play
        ' only when the files sit at exactly this location on the running machine.
        sonA = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSA.wav")
        sonB = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSB.wav")
        sonC = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSC.wav")
        sonD = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSD.wav")
        sonE = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSE.wav")
        sonF = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSF.wav")
        sonG = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSG.wav")
        sonH = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonH.wav")
        sonI = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSI.wav")
        sonJ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSJ.wav")
        sonK = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSK.wav")
        sonL = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSL.wav")
        sonM = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSM.wav")
        sonN = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSN.wav")
        sonO = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSO.wav")
        sonP = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSP.wav")
        sonQ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonQ.wav")
        sonR = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonR.wav")
        sonS = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSS.wav")
        sonT = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONST.wav")
        sonU = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonU.wav")
        sonV = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonV.wav")
        sonW = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonW.wav")
        sonX = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonX.wav")
        sonY = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSI.wav")
        sonZ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonZ.wav")
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Enter fires each time this control becomes the form's active control, whether by click or by
    ''' Tab. Tabbing through the letters therefore speaks each one in turn. Play returns at once and
    ''' plays on another thread. A missing file or one that is not valid wave data raises its
    ''' exception here, the first time the letter is entered.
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
    ''' Only the Handles clause ties a handler to its control; the method's own name plays no part
    ''' in the wiring.
    ''' </summary>
    Private Sub LettrX_enter(sender As System.Object, e As System.EventArgs) Handles LettreX.Enter
        sonX.Play()
    End Sub

    Private Sub LettrY_enter(sender As System.Object, e As System.EventArgs) Handles LettreY.Enter
        sonY.Play()
    End Sub

    ''' <summary>
    ''' This handler reads only its own field. Changing this letter's recording means changing its
    ''' path in the constructor and nothing else.
    ''' </summary>
    Private Sub LettrZ_enter(sender As System.Object, e As System.EventArgs) Handles LettreZ.Enter
        sonZ.Play()
    End Sub
End Class
