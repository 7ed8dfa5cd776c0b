' Picks a random letter of the English alphabet, shows "Letter x" in the Lettre label, focuses the
' matching letter box and plays that letter's recording from a fixed folder. Each letter has its
' own SoundPlayer field, and number n always stands for the nth letter, from 1 for a to 26 for z.
' The Load handler stores the drawn number in the field k, and the Shown handler later passes that
' same number on to FocaliserLettre. Each click on BtnLecture1 draws again into a local variable,
' so the field still holds the number drawn at load.
Imports System.Media

Public Class MAAlphabetLettre2
    Dim chemin As String
    ''' <summary>
    ''' Each player is tied to one letter, sonA for n = 1 through sonZ for n = 26. Creating a player
    ''' only records its absolute path; the wav file is read when Play is called, so a missing file
    ''' causes an error at that call and not when the form is built.
    ''' </summary>
    Dim sonA = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\A.wav")
    Dim sonB = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\B.wav")
    Dim sonC = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\C.wav")
    Dim sonD = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\D.wav")
    Dim sonE = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\E.wav")
    Dim sonF = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\F.wav")
    Dim sonG = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\G.wav")
    Dim sonH = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\H.wav")
    Dim sonI = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\I.wav")
    Dim sonJ = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\J.wav")
    Dim sonK = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\K.wav")
    Dim sonL = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\L.wav")
    Dim sonM = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\M.wav")
    Dim sonN = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\N.wav")
    Dim sonO = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\O.wav")
    Dim sonP = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\P.wav")
    Dim sonQ = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Q.wav")
    Dim sonR = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\R.wav")
    Dim sonS = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\S.wav")
    Dim sonT = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\T.wav")
    Dim sonU = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\U.wav")
    Dim sonV = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\V.wav")
    Dim sonW = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\W.wav")
    Dim sonX = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\X.wav")
    Dim sonY = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Y.wav")
    Dim sonZ = New SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Z.wav")
    ''' <summary>
    ''' Letter number drawn by the Load handler, from 1 to 26. It is a field so the Shown handler
    ''' can still read it after Load returns. Clicks on BtnLecture1 never change it.
    ''' </summary>
    Dim k As Integer
    Dim Son = New SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\click and listens.wav")

    Private Sub MAAlphabetLettre2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        ' Shows the button whose Click handler draws a new letter, so the user can ask for another
        ' one.
        BtnLecture1.Visible = True
        ' Reseeds Rnd from the system timer, so each opening of the form does not start with the
        ' same letter.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so Int gives 0 to 25 and the + 1
        ' moves the range to 1 to 26. For example, Rnd = 0.5 gives 13, then 14, which is n; Rnd =
        ' 0.999 gives 25, then 26, which is z.
        k = Int((26 * Rnd()) + 0) + 1

        ' The 26 blocks are separate If statements rather than ElseIf. Because k holds a single
        ' value, exactly one block runs, and it sets the label, the focused box and the sound for
        ' the same letter.
        If k = 1 Then
            Lettre.Text = "Letter a"
            LettreA.Focus()
            ' Play returns at once, and the sound keeps playing while the form finishes loading
            ' and appears.
            sonA.Play()
        End If

        If (k = 2) Then
            Lettre.Text = "Letter b"
            LettreB.Focus()
            sonB.Play()
        End If
        If (k = 3) Then
            Lettre.Text = "Letter c"
            LettreC.Focus()
            sonC.Play()
        End If
        If (k = 4) Then
            Lettre.Text = "Letter d"
            LettreD.Focus()
            sonD.Play()
        End If
        If (k = 5) Then
            Lettre.Text = "Letter e"
            LettreE.Focus()
            sonE.Play()
        End If
        If (k = 6) Then
            Lettre.Text = "Letter f"
            LettreF.Focus()
            sonF.Play()
        End If
        If (k = 7) Then
            Lettre.Text = "Letter g"
            LettreG.Focus()
            sonG.Play()
        End If
        If (k = 8) Then
            Lettre.Text = "Letter h"
            LettreH.Focus()
            sonH.Play()
        End If
        If (k = 9) Then
            Lettre.Text = "Letter i"
            LettreI.Focus()
            sonI.Play()
        End If
        If (k = 10) Then
            Lettre.Text = "Letter j"
            LettreJ.Focus()
            sonJ.Play()
        End If
        If (k = 11) Then
            Lettre.Text = "Letter k"
            LettreK.Focus()
            sonK.Play()
        End If
        If (k = 12) Then
            Lettre.Text = "Letter l"
            LettreL.Focus()
            sonL.Play()
        End If
        If (k = 13) Then
            Lettre.Text = "Letter m"
            LettreM.Focus()
            sonM.Play()
        End If
        If (k = 14) Then
            Lettre.Text = "Letter n"
            LettreN.Focus()
            sonN.Play()
        End If
        If (k = 15) Then
            Lettre.Text = "Letter o"
            LettreO.Focus()
            sonO.Play()
        End If
        If (k = 16) Then
            Lettre.Text = "Letter p"
            LettreP.Focus()
            sonP.Play()
        End If
        If (k = 17) Then
            Lettre.Text = "Letter q"
            LettreQ.Focus()
            sonQ.Play()
        End If
        If (k = 18) Then
            Lettre.Text = "Letter r"
            LettreR.Focus()
            sonR.Play()
        End If
        If (k = 19) Then
            Lettre.Text = "Letter s"
            LettreS.Focus()
            sonS.Play()
        End If
        If (k = 20) Then
            Lettre.Text = "Letter t"
            LettreT.Focus()
            sonT.Play()
        End If
        If (k = 21) Then
            Lettre.Text = "Letter u"
            LettreU.Focus()
            sonU.Play()
        End If
        If (k = 22) Then
            Lettre.Text = "Letter v"
            LettreV.Focus()
            sonV.Play()
        End If
        If (k = 23) Then
            Lettre.Text = "Letter w"
            LettreW.Focus()
            sonW.Play()
        End If
        If (k = 24) Then
            Lettre.Text = "Letter x"
            LettreX.Focus()
            sonX.Play()
        End If
        If (k = 25) Then
            Lettre.Text = "Letter y"
            LettreY.Focus()
            sonY.Play()
        End If
        ' 26 is the top of the range the draw can produce, so every possible value of k has a
        ' matching block.
        If (k = 26) Then
            Lettre.Text = "Letter z"
            LettreZ.Focus()
            sonZ.Play()
        End If
    End Sub

    ''' <summary>
    ''' Gives focus to the box of the letter drawn at load, once the form is visible and can take it.
    ''' </summary>
    Private Sub MAAlphabetLettre2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FocaliserLettre(Me, k)
    End Sub

    ''' <summary>
    ''' Runs the same draw and the same 26 blocks as the Load handler each time the button is
    ''' clicked. Because the form is already visible by then, focus can move to the new box
    ''' directly.
    ''' </summary>
    Private Sub Lecture1_click(sender As System.Object, e As System.EventArgs) Handles BtnLecture1.Click
        ' Reseeds before every draw, the same way the Load handler does.
        Randomize()
        ' This local k hides the field of the same name. The number drawn here is lost when the
        ' handler ends, and the field keeps the value from load.
        Dim k As Integer
        ' Gives 1 to 26 by the same steps as at load. The new letter can be the same one that was
        ' just played.
        k = Int((26 * Rnd()) + 0) + 1

        ' Same mapping as at load: 1 sets "Letter a", focuses LettreA and plays sonA. The
        ' remaining blocks follow in alphabet order.
        If k = 1 Then
            Lettre.Text = "Letter a"
            LettreA.Focus()
            sonA.Play()
        End If

        If (k = 2) Then
            Lettre.Text = "Letter b"
            LettreB.Focus()
            sonB.Play()
        End If
        If (k = 3) Then
            Lettre.Text = "Letter c"
            LettreC.Focus()
            sonC.Play()
        End If
        If (k = 4) Then
            Lettre.Text = "Letter d"
            LettreD.Focus()
            sonD.Play()
        End If
        If (k = 5) Then
            Lettre.Text = "Letter e"
            LettreE.Focus()
            sonE.Play()
        End If
        If (k = 6) Then
            Lettre.Text = "Letter f"
            LettreF.Focus()
            sonF.Play()
        End If
        If (k = 7) Then
            Lettre.Text = "Letter g"
            LettreG.Focus()
            sonG.Play()
        End If
        If (k = 8) Then
            Lettre.Text = "Letter h"
            LettreH.Focus()
            sonH.Play()
        End If
        If (k = 9) Then
            Lettre.Text = "Letter i"
            LettreI.Focus()
            sonI.Play()
        End If
        If (k = 10) Then
            Lettre.Text = "Letter j"
            LettreJ.Focus()
            sonJ.Play()
        End If
        If (k = 11) Then
            Lettre.Text = "Letter k"
            LettreK.Focus()
            sonK.Play()
        End If
        If (k = 12) Then
            Lettre.Text = "Letter l"
            LettreL.Focus()
            sonL.Play()
        End If
        If (k = 13) Then
            Lettre.Text = "Letter m"
            LettreM.Focus()
            sonM.Play()
        End If
        If (k = 14) Then
            Lettre.Text = "Letter n"
            LettreN.Focus()
            sonN.Play()
        End If
        If (k = 15) Then
            Lettre.Text = "Letter o"
            LettreO.Focus()
            sonO.Play()
        End If
        If (k = 16) Then
            Lettre.Text = "Letter p"
            LettreP.Focus()
            sonP.Play()
        End If
        If (k = 17) Then
            Lettre.Text = "Letter q"
            LettreQ.Focus()
            sonQ.Play()
        End If
        If (k = 18) Then
            Lettre.Text = "Letter r"
            LettreR.Focus()
            sonR.Play()
        End If
        If (k = 19) Then
            Lettre.Text = "Letter s"
            LettreS.Focus()
            sonS.Play()
        End If
        If (k = 20) Then
            Lettre.Text = "Letter t"
            LettreT.Focus()
            sonT.Play()
        End If
        If (k = 21) Then
            Lettre.Text = "Letter u"
            LettreU.Focus()
            sonU.Play()
        End If
        If (k = 22) Then
            Lettre.Text = "Letter v"
            LettreV.Focus()
            sonV.Play()
        End If
        If (k = 23) Then
            Lettre.Text = "Letter w"
            LettreW.Focus()
            sonW.Play()
        End If
        If (k = 24) Then
            Lettre.Text = "Letter x"
            LettreX.Focus()
            sonX.Play()
        End If
        If (k = 25) Then
            Lettre.Text = "Letter y"
            LettreY.Focus()
            sonY.Play()
        End If
        ' 26 maps to z and closes the range, matching the last block of the Load handler.
        If (k = 26) Then
            Lettre.Text = "Letter z"
            LettreZ.Focus()
            sonZ.Play()
        End If
    End Sub


End Class
