Imports System.Media
''' <summary>
''' Plays a recorded letter sound each time one of the twenty-six Lettre controls gains focus, and
''' plays the letter A once, blocking, while loading.
''' </summary>
Public Class MAAlphabetSon1
    ''' <summary>
    ''' Never assigned in the code shown, so it is still Nothing when the initializer of Son reads
    ''' it. VB treats Nothing as an empty string in the &amp; concatenation.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Each player is created with only a file path, and SoundPlayer reads the file when Play is
    ''' first called. A missing or unreadable file therefore raises its exception inside the event
    ''' handler, not here at construction. The fields are typed Object, so Play and PlaySync are
    ''' resolved late, at run time.
    ''' </summary>
    Dim sonA As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSA.wav")
    Dim sonB As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSB.wav")
    Dim sonC As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSC.wav")
    Dim sonD As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSD.wav")
    Dim sonE As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSE.wav")
    Dim sonF As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSF.wav")
    Dim sonG As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSG.wav")
    Dim sonH As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSH.wav")
    Dim sonI As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSI.wav")
    Dim sonJ As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSJ.wav")
    Dim sonK As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSK.wav")
    Dim sonL As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSL.wav")
    Dim sonM As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSM.wav")
    Dim sonN As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSN.wav")
    Dim sonO As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSO.wav")
    Dim sonP As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSP.wav")
    Dim sonQ As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSQ.wav")
    Dim sonR As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSR.wav")
    Dim sonS As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSS.wav")
    Dim sonT As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONST.wav")
    Dim sonU As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSU.wav")
    Dim sonV As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSV.wav")
    Dim sonW As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSW.wav")
    Dim sonX As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSX.wav")
    Dim sonY As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSY.wav")
    Dim sonZ As Object = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSZ.wav")
    ''' <summary>
    ''' Field initializers run top to bottom at construction, before Load. With chemin still
    ''' Nothing, this path evaluates to "\SYVEBEX\Audio\MOTS ANGLAIS\click on a letter.wav", which
    ''' is rooted at the current drive rather than at a fixed drive letter.
    ''' </summary>
    Dim Son As Object = New SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\click on a letter.wav")

    ''' <summary>
    ''' Enter fires whenever LettreA receives focus, by click or by Tab, so tabbing through the
    ''' letters plays each clip in turn. Play returns at once, and the sound continues while the
    ''' user moves on.
    ''' </summary>
    Private Sub LettreA_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreA.Enter
        sonA.Play()
    End Sub

    ''' <summary>
    ''' Same pattern as LettreA: one handler per letter, each wired through its Handles clause to
    ''' the matching player field.
    ''' </summary>
    Private Sub LettreB_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreB.Enter
        sonB.Play()
    End Sub

    Private Sub LettreC_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreC.Enter
        sonC.Play()
    End Sub

    Private Sub LettreD_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreD.Enter
        sonD.Play()
    End Sub

    Private Sub LettreE_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreE.Enter
        sonE.Play()
    End Sub

    Private Sub LettreF_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreF.Enter
        sonF.Play()
    End Sub

    Private Sub LettreG_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreG.Enter
        sonG.Play()
    End Sub

    Private Sub LettreH_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreH.Enter
        sonH.Play()
    End Sub

    Private Sub LettreI_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreI.Enter
        sonI.Play()
    End Sub

    Private Sub LettreJ_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreJ.Enter
        sonJ.Play()
    End Sub

    Private Sub LettreK_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreK.Enter
        sonK.Play()
    End Sub

    Private Sub LettreL_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreL.Enter
        sonL.Play()
    End Sub

    Private Sub LettreM_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreM.Enter
        sonM.Play()
    End Sub

    Private Sub LettreN_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreN.Enter
        sonN.Play()
    End Sub

    Private Sub LettreO_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreO.Enter
        sonO.Play()
    End Sub

    Private Sub LettreP_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreP.Enter
        sonP.Play()
    End Sub

    Private Sub LettreQ_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreQ.Enter
        sonQ.Play()
    End Sub

    Private Sub LettreR_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreR.Enter
        sonR.Play()
    End Sub

    Private Sub LettreS_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreS.Enter
        sonS.Play()
    End Sub

    Private Sub LettreT_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreT.Enter
        sonT.Play()
    End Sub

    Private Sub LettreU_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreU.Enter
        sonU.Play()
    End Sub

    Private Sub LettreV_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreV.Enter
        sonV.Play()
    End Sub

    Private Sub LettreW_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreW.Enter
        sonW.Play()
    End Sub

    ''' <summary>
    ''' The method name drops an e, but the binding comes from Handles LettreX, so the X sound still
    ''' plays. Renaming the method changes nothing, while editing the Handles clause changes which
    ''' control triggers it.
    ''' </summary>
    Private Sub LettrX_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreX.Enter
        sonX.Play()
    End Sub

    ''' <summary>
    ''' Likewise bound to LettreY through its Handles clause despite the shorter method name.
    ''' </summary>
    Private Sub LettrY_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreY.Enter
        sonY.Play()
    End Sub

    ''' <summary>
    ''' Bound to LettreZ through Handles. Supporting another control means adding both a player
    ''' field and a handler with its own Handles clause.
    ''' </summary>
    Private Sub LettrZ_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreZ.Enter
        sonZ.Play()
    End Sub

    ''' <summary>
    ''' Runs once before the form is first displayed, after every player field above has already
    ''' been initialized.
    ''' </summary>
    Private Sub MAAlphabetSon1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PlaySync blocks the UI thread until the A clip ends, so the form stays unresponsive and
        ' no Enter handler can run during that time. Because it reuses sonA, the file is already
        ' loaded when LettreA later plays it.
        sonA.PlaySync()

    End Sub
End Class
