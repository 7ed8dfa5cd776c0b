''' <summary>
''' Runs an English alphabet listening drill: a letter from a to z is drawn at random, its name is
''' written in Lettre, focus moves to its box and its recorded sound plays. Twenty-six SoundPlayer
''' fields, one per letter, are built with the form and shared by the load and button handlers. At
''' load an intro clip plays to the end, Timer1 starts, the replay button appears and the first
''' letter is drawn into k for the Shown handler. Each BtnLecture1 click draws a fresh letter.
''' </summary>
Public Class MAAlphabetSon2
    Dim chemin As String
    ''' <summary>
    ''' Each player only stores its fixed absolute path here; the wave file is read when Play is
    ''' first called, so a missing or unreadable file raises an exception in the handler that plays
    ''' it rather than when the form is built.
    ''' </summary>
    Dim sonA = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSA.wav")
    Dim sonB = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSB.wav")
    Dim sonC = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSC.wav")
    Dim sonD = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSD.wav")
    Dim sonE = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSE.wav")
    Dim sonF = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSF.wav")
    Dim sonG = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSG.wav")
    Dim sonH = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSH.wav")
    Dim sonI = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSI.wav")
    Dim sonJ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSJ.wav")
    Dim sonK = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSK.wav")
    Dim sonL = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSL.wav")
    Dim sonM = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSM.wav")
    Dim sonN = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSN.wav")
    Dim sonO = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSO.wav")
    Dim sonP = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSP.wav")
    Dim sonQ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSQ.wav")
    Dim sonR = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSR.wav")
    Dim sonS = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSS.wav")
    Dim sonT = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONST.wav")
    Dim sonU = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSU.wav")
    Dim sonV = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSV.wav")
    Dim sonW = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSW.wav")
    Dim sonX = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSX.wav")
    Dim sonY = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSY.wav")
    Dim sonZ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet\SONSZ.wav")
    ''' <summary>
    ''' Letter number drawn at load, 1 to 26, kept as a field so the Shown handler can pass it on;
    ''' the button handler draws into its own local and leaves k at the load value.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' chemin is declared above with no value and is still Nothing when this initializer runs, so
    ''' the path becomes "\SYVEBEX\..." rooted at the current drive, unlike the fixed C:\ paths
    ''' above.
    ''' </summary>
    Dim Son = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\click and listens.wav")

    ''' <summary>
    ''' Runs once before the form is first shown, so the blocking intro clip delays the form's
    ''' appearance until it ends, and only then is the first letter drawn and played.
    ''' </summary>
    Private Sub MAAlphabetSon2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only one SoundPlayer sound plays at a time in the process, so this one is played to the
        ' end before the letter sound below starts.
        Son.PlaySync()
        ' Timer1 is started once, after the intro clip has finished playing.
        Timer1.Start()
        BtnLecture1.Visible = True
        ' Randomize reseeds the generator from the system timer so each run of the form does not
        ' repeat the same sequence of letters.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so 26 * Rnd() lies in [0, 26), Int
        ' truncates it to 0..25 and adding 1 gives 1..26; for example Rnd() = 0.5 gives 13, plus 1
        ' is 14, which selects "Letter n".
        k = Int(26 * Rnd()) + 1
        ' The 26 If blocks are tested one after another rather than as ElseIf; since k holds a
        ' single value in 1..26, exactly one block runs. Each block writes the label, focuses the
        ' matching box and starts that letter's sound with asynchronous Play, so the handler
        ' returns without waiting for the sound to end.
        If k = 1 Then
            Lettre.Text = "Letter a"
            LettreA.Focus()
            sonA.Play()
        End If
        If k = 2 Then
            Lettre.Text = "Letter b"
            LettreB.Focus()
            sonB.Play()
        End If
        If k = 3 Then
            Lettre.Text = "Letter c"
            LettreC.Focus()
            sonC.Play()
        End If
        If k = 4 Then
            Lettre.Text = "Letter d"
            LettreD.Focus()
            sonD.Play()
        End If
        If k = 5 Then
            Lettre.Text = "Letter e"
            LettreE.Focus()
            sonE.Play()
        End If
        If k = 6 Then
            Lettre.Text = "Letter f"
            LettreF.Focus()
            sonF.Play()
        End If
        If k = 7 Then
            Lettre.Text = "Letter g"
            LettreG.Focus()
            sonG.Play()
        End If
        If k = 8 Then
            Lettre.Text = "Letter h"
            LettreH.Focus()
            sonH.Play()
        End If
        If k = 9 Then
            Lettre.Text = "Letter i"
            LettreI.Focus()
            sonI.Play()
        End If
        If k = 10 Then
            Lettre.Text = "Letter j"
            LettreJ.Focus()
            sonJ.Play()
        End If
        If k = 11 Then
            Lettre.Text = "Letter k"
            LettreK.Focus()
            sonK.Play()
        End If
        If k = 12 Then
            Lettre.Text = "Letter l"
            LettreL.Focus()
            sonL.Play()
        End If
        If k = 13 Then
            Lettre.Text = "Letter m"
            LettreM.Focus()
            sonM.Play()
        End If
        If k = 14 Then
            Lettre.Text = "Letter n"
            LettreN.Focus()
            sonN.Play()
        End If
        If k = 15 Then
            Lettre.Text = "Letter o"
            LettreO.Focus()
            sonO.Play()
        End If
        If k = 16 Then
            Lettre.Text = "Letter p"
            LettreP.Focus()
            sonP.Play()
        End If
        If k = 17 Then
            Lettre.Text = "Letter q"
            LettreQ.Focus()
            sonQ.Play()
        End If
        If k = 18 Then
            Lettre.Text = "Letter r"
            LettreR.Focus()
            sonR.Play()
        End If
        If k = 19 Then
            Lettre.Text = "Letter s"
            LettreS.Focus()
            sonS.Play()
        End If
        If k = 20 Then
            Lettre.Text = "Letter t"
            LettreT.Focus()
            sonT.Play()
        End If
        If k = 21 Then
            Lettre.Text = "Letter u"
            LettreU.Focus()
            sonU.Play()
        End If
        If k = 22 Then
            Lettre.Text = "Letter v"
            LettreV.Focus()
            sonV.Play()
        End If
        If k = 23 Then
            Lettre.Text = "Letter w"
            LettreW.Focus()
            sonW.Play()
        End If
        If k = 24 Then
            Lettre.Text = "Letter x"
            LettreX.Focus()
            sonX.Play()
        End If
        If k = 25 Then
            Lettre.Text = "Letter y"
            LettreY.Focus()
            sonY.Play()
        End If
        If k = 26 Then
            Lettre.Text = "Letter z"
            LettreZ.Focus()
            sonZ.Play()
        End If
    End Sub

    ''' <summary>
    ''' Gives focus to the box of the letter drawn at load, once the form is visible and can take it.
    ''' </summary>
    Private Sub MAAlphabetSon2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FocaliserLettre(Me, k)
    End Sub

    ''' <summary>
    ''' Draws a new letter the same way as the load handler and plays it. Because Play stops
    ''' whatever SoundPlayer sound is currently playing, a quick second click cuts off the previous
    ''' letter, and the same letter can come up twice in a row since each draw is independent.
    ''' </summary>
    Private Sub Lecture1_click(sender As System.Object, e As System.EventArgs) Handles BtnLecture1.Click
        Randomize()
        ' Same 1..26 mapping as k at load, but held in a local, so k keeps the letter drawn at
        ' load whatever the clicks produce.
        Dim no As Integer = Int(26 * Rnd()) + 1

        ' These blocks map each number to the same label, box and sound as the load handler does,
        ' so a change to one letter must be made in both places.
        If no = 1 Then
            Lettre.Text = "Letter a"
            LettreA.Focus()
            sonA.Play()
        End If

        If no = 2 Then
            Lettre.Text = "Letter b"
            LettreB.Focus()
            sonB.Play()
        End If
        If no = 3 Then
            Lettre.Text = "Letter c"
            LettreC.Focus()
            sonC.Play()
        End If
        If no = 4 Then
            Lettre.Text = "Letter d"
            LettreD.Focus()
            sonD.Play()
        End If
        If no = 5 Then
            Lettre.Text = "Letter e"
            LettreE.Focus()
            sonE.Play()
        End If
        If no = 6 Then
            Lettre.Text = "Letter f"
            LettreF.Focus()
            sonF.Play()
        End If
        If no = 7 Then
            Lettre.Text = "Letter g"
            LettreG.Focus()
            sonG.Play()
        End If
        If no = 8 Then
            Lettre.Text = "Letter h"
            LettreH.Focus()
            sonH.Play()
        End If
        If no = 9 Then
            Lettre.Text = "Letter i"
            LettreI.Focus()
            sonI.Play()
        End If
        If no = 10 Then
            Lettre.Text = "Letter j"
            LettreJ.Focus()
            sonJ.Play()
        End If
        If no = 11 Then
            Lettre.Text = "Letter k"
            LettreK.Focus()
            sonK.Play()
        End If
        If no = 12 Then
            Lettre.Text = "Letter l"
            LettreL.Focus()
            sonL.Play()
        End If
        If no = 13 Then
            Lettre.Text = "Letter m"
            LettreM.Focus()
            sonM.Play()
        End If
        If no = 14 Then
            Lettre.Text = "Letter n"
            LettreN.Focus()
            sonN.Play()
        End If
        If no = 15 Then
            Lettre.Text = "Letter o"
            LettreO.Focus()
            sonO.Play()
        End If
        If no = 16 Then
            Lettre.Text = "Letter p"
            LettreP.Focus()
            sonP.Play()
        End If
        If no = 17 Then
            Lettre.Text = "Letter q"
            LettreQ.Focus()
            sonQ.Play()
        End If
        If no = 18 Then
            Lettre.Text = "Letter r"
            LettreR.Focus()
            sonR.Play()
        End If
        If no = 19 Then
            Lettre.Text = "Letter s"
            LettreS.Focus()
            sonS.Play()
        End If
        If no = 20 Then
            Lettre.Text = "Letter t"
            LettreT.Focus()
            sonT.Play()
        End If
        If no = 21 Then
            Lettre.Text = "Letter u"
            LettreU.Focus()
            sonU.Play()
        End If
        If no = 22 Then
            Lettre.Text = "Letter v"
            LettreV.Focus()
            sonV.Play()
        End If
        If no = 23 Then
            Lettre.Text = "Letter w"
            LettreW.Focus()
            sonW.Play()
        End If
        If no = 24 Then
            Lettre.Text = "Letter x"
            LettreX.Focus()
            sonX.Play()
        End If
        If no = 25 Then
            Lettre.Text = "Letter y"
            LettreY.Focus()
            sonY.Play()
        End If
        ' 26 is the highest value the draw can produce, so this is the last case; no value outside
        ' 1..26 reaches these checks.
        If no = 26 Then
            Lettre.Text = "Letter z"
            LettreZ.Focus()
            sonZ.Play()
        End If

    End Sub
End Class
