''' <summary>
''' A French alphabet listening exercise that picks a letter from a to z at random, shows its
''' caption in Lettre, moves focus to that letter's box and plays its sound. A letter is drawn once
''' when the form loads and again on each click of BtnLecture1. Load stores its draw in the field k
''' so the Shown handler can pass the same number to FocaliserLettre once the form is on screen. The
''' click handler keeps its draw in a local variable and leaves k untouched. Both handlers map the
''' numbers 1 to 26 onto the same captions, boxes and players.
''' </summary>
Public Class MFAlphabetSon2
    ''' <summary>
    ''' Each letter has its own player, created with the form and bound to a fixed path under
    ''' C:\SYVEBEX. A player reads its file only when it plays, so a missing file is found at that
    ''' moment rather than when the form is built. These class-level fields are declared with Dim
    ''' and no As clause, so they are typed Object and every Play call below is bound late, at run
    ''' time.
    ''' </summary>
    Dim sonA = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSA.wav")
    Dim sonB = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSB.wav")
    Dim sonC = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSC.wav")
    Dim sonD = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSD.wav")
    Dim sonE = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSE.wav")
    Dim sonF = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSF.wav")
    Dim sonG = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSG.wav")
    Dim sonH = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonH.wav")
    Dim sonI = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSI.wav")
    Dim sonJ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSJ.wav")
    Dim sonK = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSK.wav")
    Dim sonL = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSL.wav")
    Dim sonM = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSM.wav")
    Dim sonN = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSN.wav")
    Dim sonO = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSO.wav")
    Dim sonP = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSP.wav")
    Dim sonQ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonQ.wav")
    Dim sonR = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonR.wav")
    Dim sonS = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSS.wav")
    Dim sonT = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONST.wav")
    Dim sonU = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonU.wav")
    Dim sonV = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonV.wav")
    Dim sonW = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonW.wav")
    Dim sonX = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonX.wav")
    Dim sonY = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSI.wav")
    Dim sonZ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonZ.wav")
   
    ''' <summary>
    ''' Holds the number from 1 to 26 drawn in Load. It is the only state shared between Load and
    ''' Shown, and it keeps its value after later clicks because the click handler draws into its
    ''' own variable.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' This runs before the form is displayed, so the Focus call made in the chain below cannot
    ''' land yet. That is why focus is set again from k when Shown fires.
    ''' </summary>
    Private Sub MFAlphabetSon2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
        BtnLecture1.Visible = True
        ' Randomize with no argument reseeds Rnd from the system timer, so separate runs of the
        ' program draw different sequences.
        Randomize()
       
        ' Rnd returns a value in [0, 1), so 26 * Rnd lies in [0, 26). Int truncates it to 0
        ' through 25, and adding 1 shifts it to 1 through 26. For example, Rnd = 0.5 gives 13.0,
        ' Int gives 13 and k = 14, the letter n.
        k = Int(26 * Rnd() + 0) + 1
        ' Each If tests k on its own. Since k is always one whole number from 1 to 26, exactly one
        ' block runs: it sets the caption, focuses that letter's box and starts its sound. Play
        ' returns at once while the sound plays on another thread, so the handler does not wait
        ' for the audio.
        If k = 1 Then
            Lettre.Text = "La lettre a"
            LettreA.Focus()
            sonA.Play()
        End If
        If k = 2 Then
            Lettre.Text = "La lettre b"
            LettreB.Focus()
            sonB.Play()
        End If
        If k = 3 Then
            Lettre.Text = "La lettre c"
            LettreC.Focus()
            sonC.Play()
        End If
        If k = 4 Then
            Lettre.Text = "La lettre d"
            LettreD.Focus()
            sonD.Play()
        End If
        If k = 5 Then
            Lettre.Text = "La lettre e"
            LettreE.Focus()
            sonE.Play()
        End If
        If k = 6 Then
            Lettre.Text = "La lettre f"
            LettreF.Focus()
            sonF.Play()
        End If
        If k = 7 Then
            Lettre.Text = "Lettre g"
            LettreG.Focus()
            sonG.Play()
        End If
        If k = 8 Then
            Lettre.Text = "La lettre h"
            LettreH.Focus()
            sonH.Play()
        End If
        If k = 9 Then
            Lettre.Text = "La lettre i"
            LettreI.Focus()
            sonI.Play()
        End If
        If k = 10 Then
            Lettre.Text = "La lettre j"
            LettreJ.Focus()
            sonJ.Play()
        End If
        If k = 11 Then
            Lettre.Text = "La lettre k"
            LettreK.Focus()
            sonK.Play()
        End If
        If k = 12 Then
            Lettre.Text = "La lettre l"
            LettreL.Focus()
            sonL.Play()
        End If
        If k = 13 Then
            Lettre.Text = "La lettre m"
            LettreM.Focus()
            sonM.Play()
        End If
        If k = 14 Then
            Lettre.Text = "La lettre n"
            LettreN.Focus()
            sonN.Play()
        End If
        If k = 15 Then
            Lettre.Text = "La lettre o"
            LettreO.Focus()
            sonO.Play()
        End If
        If k = 16 Then
            Lettre.Text = "La lettre p"
            LettreP.Focus()
            sonP.Play()
        End If
        If k = 17 Then
            Lettre.Text = "La lettre q"
            LettreQ.Focus()
            sonQ.Play()
        End If
        If k = 18 Then
            Lettre.Text = "La lettre r"
            LettreR.Focus()
            sonR.Play()
        End If
        If k = 19 Then
            Lettre.Text = "Lettre s"
            LettreS.Focus()
            sonS.Play()
        End If
        If k = 20 Then
            Lettre.Text = "La lettre t"
            LettreT.Focus()
            sonT.Play()
        End If
        If k = 21 Then
            Lettre.Text = "La lettre u"
            LettreU.Focus()
            sonU.Play()
        End If
        If k = 22 Then
            Lettre.Text = "La lettre v"
            LettreV.Focus()
            sonV.Play()
        End If
        If k = 23 Then
            Lettre.Text = "La lettre w"
            LettreW.Focus()
            sonW.Play()
        End If
        If k = 24 Then
            Lettre.Text = "La lettre x"
            LettreX.Focus()
            sonX.Play()
        End If
        If k = 25 Then
            Lettre.Text = "La lettre y"
            LettreY.Focus()
            sonY.Play()
        End If
        ' This is the last case, reached when Rnd is at least 25/26 (about 0.9615). For example,
        ' Rnd = 0.99 gives 25.74, Int gives 25 and k = 26, the letter z.
        If k = 26 Then
            Lettre.Text = "La lettre z"
            LettreZ.Focus()
            sonZ.Play()
        End If
    End Sub

    ''' <summary>
    ''' Gives focus to the box of the letter drawn at load, once the form is visible and can take it.
    ''' </summary>
    Private Sub MFAlphabetSon2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FocaliserLettre(Me, k)
    End Sub
    ''' <summary>
    ''' Draws a fresh letter on each click and presents it the same way Load does. The number stays
    ''' in the local nx, so k keeps the first draw. The form is already visible here, so Focus acts
    ''' directly without help from Shown.
    ''' </summary>
    Private Sub Lecture1_click(sender As Object, e As EventArgs) Handles BtnLecture1.Click
        Randomize()
        Dim nx As Integer
        ' This uses the same formula as Load. For example, Rnd = 0.1 gives 2.6, Int gives 2 and nx
        ' = 3, the letter c.
        nx = Int(26 * Rnd() + 0) + 1
        ' Captions, boxes and players in this chain must stay in step with the chain in Load,
        ' since both map the same numbers to the same letters. Any change to one letter's case has
        ' to be made in both places.
        If nx = 1 Then
            Lettre.Text = "La lettre a"
            LettreA.Focus()
            sonA.Play()
        End If
        If nx = 2 Then
            Lettre.Text = "La lettre b"
            LettreB.Focus()
            sonB.Play()
        End If
        If nx = 3 Then
            Lettre.Text = "La lettre c"
            LettreC.Focus()
            sonC.Play()
        End If
        If nx = 4 Then
            Lettre.Text = "La lettre d"
            LettreD.Focus()
            sonD.Play()
        End If
        If nx = 5 Then
            Lettre.Text = "La lettre e"
            LettreE.Focus()
            sonE.Play()
        End If
        If nx = 6 Then
            Lettre.Text = "La lettre f"
            LettreF.Focus()
            sonF.Play()
        End If
        If nx = 7 Then
            Lettre.Text = "Lettre g"
            LettreG.Focus()
            sonG.Play()
        End If
        If nx = 8 Then
            Lettre.Text = "La lettre h"
            LettreH.Focus()
            sonH.Play()
        End If
        If nx = 9 Then
            Lettre.Text = "La lettre i"
            LettreI.Focus()
            sonI.Play()
        End If
        If nx = 10 Then
            Lettre.Text = "La lettre j"
            LettreJ.Focus()
            sonJ.Play()
        End If
        If nx = 11 Then
            Lettre.Text = "La lettre k"
            LettreK.Focus()
            sonK.Play()
        End If
        If nx = 12 Then
            Lettre.Text = "La lettre l"
            LettreL.Focus()
            sonL.Play()
        End If
        If nx = 13 Then
            Lettre.Text = "La lettre m"
            LettreM.Focus()
            sonM.Play()
        End If
        If nx = 14 Then
            Lettre.Text = "La lettre n"
            LettreN.Focus()
            sonN.Play()
        End If
        If nx = 15 Then
            Lettre.Text = "La lettre o"
            LettreO.Focus()
            sonO.Play()
        End If
        If nx = 16 Then
            Lettre.Text = "La lettre p"
            LettreP.Focus()
            sonP.Play()
        End If
        If nx = 17 Then
            Lettre.Text = "La lettre q"
            LettreQ.Focus()
            sonQ.Play()
        End If
        If nx = 18 Then
            Lettre.Text = "La lettre r"
            LettreR.Focus()
            sonR.Play()
        End If
        If nx = 19 Then
            Lettre.Text = "Lettre s"
            LettreS.Focus()
            sonS.Play()
        End If
        If nx = 20 Then
            Lettre.Text = "La lettre t"
            LettreT.Focus()
            sonT.Play()
        End If
        If nx = 21 Then
            Lettre.Text = "La lettre u"
            LettreU.Focus()
            sonU.Play()
        End If
        If nx = 22 Then
            Lettre.Text = "La lettre v"
            LettreV.Focus()
            sonV.Play()
        End If
        If nx = 23 Then
            Lettre.Text = "La lettre w"
            LettreW.Focus()
            sonW.Play()
        End If
        If nx = 24 Then
            Lettre.Text = "La lettre x"
            LettreX.Focus()
            sonX.Play()
        End If
        If nx = 25 Then
            Lettre.Text = "La lettre y"
            LettreY.Focus()
            sonY.Play()
        End If
        ' This is the final case, z. After it the handler ends, with the sound still playing in
        ' the background.
        If nx = 26 Then
            Lettre.Text = "La lettre z"
            LettreZ.Focus()
            sonZ.Play()
        End If
  
    End Sub
End Class
