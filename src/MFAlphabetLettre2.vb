''' <summary>
''' Runs a French alphabet listening drill: it picks a random letter from a to z, writes a caption
''' to the Lettre label, gives focus to the matching Lettre* control and plays that letter's
''' recording. Loading the form draws the first letter into the form-level k, starts Timer1 and
''' shows BtnLecture1; Shown then passes that same k to FocaliserLettre. Each click on BtnLecture1
''' draws and plays another letter through the same twenty-six branches, but into a local variable,
''' so the form-level k keeps the letter drawn at load. The twenty-six SoundPlayer fields are
''' created with the form and shared by both draws.
''' </summary>
Public Class MFAlphabetLettre2
    ''' <summary>
    ''' One player per letter, each pointed at a fixed absolute path of a .wav file in the same
    ''' folder. Constructing a SoundPlayer with a path only records the location, so a missing or
    ''' unreadable file shows up when Play is called, not when the form is built. The fields are
    ''' declared As Object, so every Play call below is resolved by late binding at run time.
    ''' </summary>
    Dim sonA As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\A.wav")
    Dim sonB As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\B.wav")
    Dim sonC As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\C.wav")
    Dim sonD As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\D.wav")
    Dim sonE As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\E.wav")
    Dim sonF As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\F.wav")
    Dim sonG As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\G.wav")
    Dim sonH As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\H.wav")
    Dim sonI As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\I.wav")
    Dim sonJ As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\J.wav")
    Dim sonK As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\K.wav")
    Dim sonL As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\L.wav")
    Dim sonM As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\M.wav")
    Dim sonN As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\N.wav")
    Dim sonO As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\O.wav")
    Dim sonP As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\P.wav")
    Dim sonQ As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Q.wav")
    Dim sonR As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\R.wav")
    Dim sonS As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\S.wav")
    Dim sonT As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\T.wav")
    Dim sonU As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\U.wav")
    Dim sonV As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\V.wav")
    Dim sonW As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\W.wav")
    Dim sonX As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\X.wav")
    Dim sonY As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Y.wav")
    Dim sonZ As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Z.wav")

    ''' <summary>
    ''' Letter index from 1 (a) to 26 (z). Only the Load handler writes it and the Shown handler
    ''' reads it; the click handler leaves it unchanged.
    ''' </summary>
    Dim k As Integer

    ''' <summary>
    ''' Runs once before the form is first displayed, so the caption and sound for the first letter
    ''' are already set when the window appears.
    ''' </summary>
    Private Sub MFAlphabetLettre2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
        ' The Integer 1 converts to Boolean True, so the button is shown.
        BtnLecture1.Visible = 1

        ' Seeds Rnd from the system timer, so each opening of the form starts a different
        ' sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so 26 * Rnd lies in [0, 26), Int floors it to 0 through
        ' 25 and the +1 shifts it to 1 through 26. For example, Rnd = 0.5 gives 13, then 14, the
        ' letter n; Rnd = 0.999 gives 25.974, floored to 25, then 26, the letter z. The + 0 has no
        ' effect.
        k = Int(26 * Rnd() + 0) + 1

        ' The branches are separate If blocks rather than ElseIf. Each tests a distinct value of
        ' k, so exactly one of them runs. Every branch sets the caption, focuses the letter's
        ' control and starts its sound, in that order.
        If k = 1 Then
            Lettre.Text = ("La lettre a")
            LettreA.Focus()
            sonA.Play()
        End If


        If k = 2 Then
            Lettre.Text = ("La lettre b")
            LettreB.Focus()
            sonB.Play()

        End If

        If k = 3 Then
            Lettre.Text = ("La lettre c")
            LettreC.Focus()
            sonC.Play()

        End If

        If k = 4 Then
            Lettre.Text = ("La lettre d")
            LettreD.Focus()
            sonD.Play()

        End If

        If k = 5 Then
            Lettre.Text = ("La lettre e")
            LettreE.Focus()
            sonE.Play()

        End If

        If k = 6 Then

            Lettre.Text = ("La lettre f")
            LettreF.Focus()
            sonF.Play()

        End If

        If k = 7 Then
            Lettre.Text = ("Lettre g")
            LettreG.Focus()
            sonG.Play()

        End If

        If k = 8 Then
            Lettre.Text = ("La lettre h")
            LettreH.Focus()
            sonH.Play()

        End If
        If k = 9 Then
            Lettre.Text = ("La lettre i")
            LettreI.Focus()
            sonI.Play()

        End If


        If k = 10 Then
            Lettre.Text = ("La lettre j")
            LettreJ.Focus()
            sonJ.Play()

        End If


        If k = 11 Then
            Lettre.Text = ("La lettre k")
            LettreK.Focus()
            sonK.Play()

        End If


        If k = 12 Then
            Lettre.Text = ("La lettre l")
            LettreL.Focus()
            sonL.Play()

        End If


        If k = 13 Then
            Lettre.Text = ("La lettre m")
            LettreM.Focus()
            sonM.Play()

        End If


        If k = 14 Then
            Lettre.Text = ("La lettre n")
            LettreN.Focus()
            sonN.Play()

        End If


        If k = 15 Then
            Lettre.Text = ("La lettre o")
            LettreO.Focus()
            sonO.Play()

        End If


        If k = 16 Then
            Lettre.Text = ("La lettre p")
            LettreP.Focus()
            sonP.Play()

        End If


        If k = 17 Then
            Lettre.Text = ("La lettre q")
            LettreQ.Focus()
            sonQ.Play()

        End If


        If k = 18 Then
            Lettre.Text = ("La lettre r")
            LettreR.Focus()
            sonR.Play()

        End If


        If k = 19 Then
            Lettre.Text = ("Lettre s")
            LettreS.Focus()
            sonS.Play()

        End If


        If k = 20 Then
            Lettre.Text = ("La lettre t")
            LettreT.Focus()
            sonT.Play()

        End If


        If k = 21 Then
            Lettre.Text = ("La lettre u")
            LettreU.Focus()
            sonU.Play()

        End If


        If k = 22 Then
            Lettre.Text = ("La lettre v")
            LettreV.Focus()
            sonV.Play()

        End If


        If k = 23 Then
            Lettre.Text = ("La lettre w")
            LettreW.Focus()
            sonW.Play()

        End If


        If k = 24 Then
            Lettre.Text = ("La lettre x")
            LettreX.Focus()
            sonX.Play()

        End If


        If k = 25 Then
            Lettre.Text = ("La lettre y")
            LettreY.Focus()
            sonY.Play()

        End If


        ' Last branch, reached only when the draw lands on 26. The formula above cannot produce a
        ' value outside 1 to 26, so no fallback branch is needed.
        If k = 26 Then
            Lettre.Text = ("La lettre z")
            LettreZ.Focus()
            sonZ.Play()

        End If
    End Sub

    ''' <summary>
    ''' Gives focus to the box of the letter drawn at load, once the form is visible and can take it.
    ''' </summary>
    Private Sub MFAlphabetLettre2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The k passed here is the form-level value set in the Load handler.
        FocaliserLettre(Me, k)
    End Sub
    ''' <summary>
    ''' Draws and plays a new letter on each click, using the same mapping from 1 to 26 onto
    ''' caption, control and sound as the Load handler. A change to one letter's caption, control or
    ''' file has to be made in both places.
    ''' </summary>
    Private Sub Lecture1_click(sender As Object, e As EventArgs) Handles BtnLecture1.Click
        ' Reseeds from the system timer before each draw.
        Randomize()
        ' Declared locally, this k shadows the form-level field. The draw made here therefore
        ' never reaches the Shown handler or any other member that reads the field. The range is
        ' again 1 to 26, by the same arithmetic as at load.
        Dim k As Integer = Int(26 * Rnd() + 0) + 1

        If k = 1 Then
            Lettre.Text = ("La lettre a")
            LettreA.Focus()
            ' SoundPlayer.Play plays asynchronously, so the handler returns while the letter is
            ' still sounding.
            sonA.Play()
        End If


        If k = 2 Then
            Lettre.Text = ("La lettre b")
            LettreB.Focus()
            sonB.Play()

        End If

        If k = 3 Then
            Lettre.Text = ("La lettre c")
            LettreC.Focus()
            sonC.Play()

        End If

        If k = 4 Then
            Lettre.Text = ("La lettre d")
            LettreD.Focus()
            sonD.Play()

        End If

        If k = 5 Then
            Lettre.Text = ("La lettre e")
            LettreE.Focus()
            sonE.Play()

        End If

        If k = 6 Then

            Lettre.Text = ("La lettre f")
            LettreF.Focus()
            sonF.Play()

        End If

        If k = 7 Then
            Lettre.Text = ("Lettre g")
            LettreG.Focus()
            sonG.Play()

        End If

        If k = 8 Then
            Lettre.Text = ("La lettre h")
            LettreH.Focus()
            sonH.Play()

        End If
        If k = 9 Then
            Lettre.Text = ("La lettre i")
            LettreI.Focus()
            sonI.Play()

        End If


        If k = 10 Then
            Lettre.Text = ("La lettre j")
            LettreJ.Focus()
            sonJ.Play()

        End If


        If k = 11 Then
            Lettre.Text = ("La lettre k")
            LettreK.Focus()
            sonK.Play()

        End If


        If k = 12 Then
            Lettre.Text = ("La lettre l")
            LettreL.Focus()
            sonL.Play()

        End If


        If k = 13 Then
            Lettre.Text = ("La lettre m")
            LettreM.Focus()
            sonM.Play()

        End If


        If k = 14 Then
            Lettre.Text = ("La lettre n")
            LettreN.Focus()
            sonN.Play()

        End If


        If k = 15 Then
            Lettre.Text = ("La lettre o")
            LettreO.Focus()
            sonO.Play()

        End If


        If k = 16 Then
            Lettre.Text = ("La lettre p")
            LettreP.Focus()
            sonP.Play()

        End If


        If k = 17 Then
            Lettre.Text = ("La lettre q")
            LettreQ.Focus()
            sonQ.Play()

        End If


        If k = 18 Then
            Lettre.Text = ("La lettre r")
            LettreR.Focus()
            sonR.Play()

        End If


        If k = 19 Then
            Lettre.Text = ("Lettre s")
            LettreS.Focus()
            sonS.Play()

        End If


        If k = 20 Then
            Lettre.Text = ("La lettre t")
            LettreT.Focus()
            sonT.Play()

        End If


        If k = 21 Then
            Lettre.Text = ("La lettre u")
            LettreU.Focus()
            sonU.Play()

        End If


        If k = 22 Then
            Lettre.Text = ("La lettre v")
            LettreV.Focus()
            sonV.Play()

        End If


        If k = 23 Then
            Lettre.Text = ("La lettre w")
            LettreW.Focus()
            sonW.Play()

        End If


        If k = 24 Then
            Lettre.Text = ("La lettre x")
            LettreX.Focus()
            sonX.Play()

        End If


        If k = 25 Then
            Lettre.Text = ("La lettre y")
            LettreY.Focus()
            sonY.Play()

        End If


        ' Same z branch as at load. After it the handler ends with the caption, the focused
        ' control and the sound all describing the one letter drawn.
        If k = 26 Then
            Lettre.Text = ("La lettre z")
            LettreZ.Focus()
            sonZ.Play()

        End If
    End Sub
End Class
