Option Explicit On
Imports System.Media

''' <summary>
''' One round of the game: a target letter index from 1 to 26 is drawn, kept as text in the hidden
''' tampon box, and compared against the index of whichever letter box gains focus. The alphabet
''' order (a=1 … z=26) must stay the same in both draw chains and in all 26 handlers.
''' </summary>
Public Class MAAlphabetLettre3
    Private chemin As String
    ''' <summary>
    ''' Fields declared with Dim and no As clause are typed Object, so every Play call on them is
    ''' late-bound. Constructing a SoundPlayer does not read the file; it is read the first time
    ''' Play runs, so a missing .wav shows up only when a correct answer is given for that letter.
    ''' </summary>
    Dim sonA = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\A.wav")
    Dim sonB = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\B.wav")
    Dim sonC = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\C.wav")
    Dim sonD = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\D.wav")
    Dim sonE = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\E.wav")
    Dim sonF = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\F.wav")
    Dim sonG = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\G.wav")
    Dim sonH = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\H.wav")
    Dim sonI = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\I.wav")
    Dim sonJ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\J.wav")
    Dim sonK = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\K.wav")
    Dim sonL = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\L.wav")
    Dim sonM = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\M.wav")
    Dim sonN = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\N.wav")
    Dim sonO = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\O.wav")
    Dim sonP = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\P.wav")
    Dim sonQ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Q.wav")
    Dim sonR = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\R.wav")
    Dim sonS = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\S.wav")
    Dim sonT = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\T.wav")
    Dim sonU = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\U.wav")
    Dim sonV = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\V.wav")
    Dim sonW = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\W.wav")
    Dim sonX = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\X.wav")
    Dim sonY = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Y.wav")
    Dim sonZ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\alphabet2\Z.wav")
    ''' <summary>
    ''' Target index for the current round, always 1 to 26 after a draw. The handlers read
    ''' tampon.Text, not k, so k matters only while the chain below copies it there.
    ''' </summary>
    Dim k As Integer

    ''' <summary>
    ''' Fields are initialised in declaration order and chemin has no initialiser, so it is Nothing
    ''' here. String + Nothing gives just the literal, so the path starts with a backslash and
    ''' resolves against the root of the current drive.
    ''' </summary>
    Dim Son = New System.Media.SoundPlayer(chemin + "\SYVEBEX\Audio\MOTS ANGLAIS\Touch letter.wav")

    Private Sub MAAlphabetLettre3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The spoken prompt plays only on form load. The button that starts a new round does not
        ' replay it.
        Son.play()
        Timer1.Start()
        Chrono.Text = "30"
        BtnLecture2.Visible = True
        Lettre.Visible = True
        ' The countdown runs from load but stays hidden until BtnLecture2 is pressed. A
        ' first-round timeout can still show the timeout message with no visible count.
        Chrono.Visible = False
        ' tampon holds the target index as text and is never shown. All 26 letter handlers judge
        ' the answer by reading it.
        tampon.Visible = False
        tampon2.Visible = False

        ' Seeds Rnd from the system timer. Without this call, Rnd would give the same letter
        ' sequence on every launch.
        Randomize()
        ' Rnd returns a value in [0, 1), so 26*Rnd is in [0, 26), Int floors it to 0–25, and +1
        ' gives 1–26. Example: Rnd = 0.5 gives 13, then 14, which is "n". Rnd = 0.999 gives 25.97,
        ' then 25, then 26, which is "z".
        k = Int((26 * Rnd()) + 0) + 1

        Timer1.Start()
        ' This is the value the first tick decrements. Load runs on the UI thread, so no Tick can
        ' run before this assignment. Timer1 has a 1000 ms interval, so a round lasts 20 seconds.
        Chrono.Text = "20"
        ' Both images sit at the same position and the three message labels share one position.
        ' Each state change must hide the others so only one image and one message show at a time.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        Lettre.Visible = True


        ' These are separate Ifs rather than ElseIf, but k is exactly one value in 1–26, so
        ' exactly one block runs. That means tampon and Lettre are always set, replacing the
        ' designer text.
        If k = 1 Then
            Lettre.Text = "Touch letter a"
            ' Assigning the Integer to Text stores its decimal string, for example 14 becomes
            ' "14". The handlers convert it back to a number when they compare, so this text must
            ' stay purely numeric.
            tampon.Text = k
        End If
        If k = 2 Then
            Lettre.Text = "Touch letter b"
            tampon.Text = k
        End If
        If k = 3 Then
            Lettre.Text = "Touch letter c"
            tampon.Text = k
        End If
        If k = 4 Then
            Lettre.Text = "Touch letter d"
            tampon.Text = k
        End If
        If k = 5 Then
            Lettre.Text = "Touch letter e"
            tampon.Text = k
        End If
        If k = 6 Then
            Lettre.Text = "Touch letter f"
            tampon.Text = k
        End If
        If k = 7 Then
            Lettre.Text = "Touch letter g"
            tampon.Text = k
        End If
        If k = 8 Then
            Lettre.Text = "Touch letter h"
            tampon.Text = k
        End If

        If k = 9 Then
            Lettre.Text = "Touch letter i"
            tampon.Text = k
        End If
        If k = 10 Then
            Lettre.Text = "Touch letter j"
            tampon.Text = k
        End If
        If k = 11 Then
            Lettre.Text = "Touch letter k"
            tampon.Text = k
        End If
        If k = 12 Then
            Lettre.Text = "Touch letter l"
            tampon.Text = k
        End If
        If k = 13 Then
            Lettre.Text = "Touch letter m"
            tampon.Text = k
        End If
        If k = 14 Then
            Lettre.Text = "Touch letter n"
            tampon.Text = k
        End If
        If k = 15 Then
            Lettre.Text = "Touch letter o"
            tampon.Text = k
        End If
        If k = 16 Then
            Lettre.Text = "Touch letter p"
            tampon.Text = k
        End If

        If k = 17 Then
            Lettre.Text = "Touch letter q"
            tampon.Text = k
        End If
        If k = 18 Then
            Lettre.Text = "Touch letter r"
            tampon.Text = k
        End If
        If k = 19 Then
            Lettre.Text = "Touch letter s"
            tampon.Text = k
        End If
        If k = 20 Then
            Lettre.Text = "Touch letter t"
            tampon.Text = k
        End If
        If k = 21 Then
            Lettre.Text = "Touch letter u"
            tampon.Text = k
        End If
        If k = 22 Then
            Lettre.Text = "Touch letter v"
            tampon.Text = k
        End If
        If k = 23 Then
            Lettre.Text = "Touch letter w"
            tampon.Text = k
        End If
        If k = 24 Then
            Lettre.Text = "Touch letter x"
            tampon.Text = k
        End If

        If k = 25 Then
            Lettre.Text = "Touch letter y"
            tampon.Text = k
        End If
        If k = 26 Then
            Lettre.Text = "Touch letter z"
            tampon.Text = k
        End If
    End Sub
    ''' <summary>
    ''' Starts a new round without reloading the form. BtnLecture2 has the lowest tab index among
    ''' the focusable controls (Chrono, tampon and tampon2 are disabled), so it takes focus when the
    ''' form opens and no letter's Enter fires by itself. A letter with a lower tab index would be
    ''' judged as soon as the form appeared.
    ''' </summary>
    Private Sub Lecture2_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecture2.Click


        Randomize()
        ' Same 1–26 draw as in Load. The previous letter is not excluded, so the same letter can
        ' be asked twice in a row.
        k = Int((26 * Rnd()) + 0) + 1

        ' Restarts the countdown after a choice or a timeout stopped it. Resetting Chrono right
        ' after means the next tick shows 19.
        Timer1.Start()
        Chrono.Text = "20"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        Lettre.Visible = True
        ' Unlike Load, this makes the countdown visible from this round on.
        Chrono.Visible = True

        If k = 1 Then
            Lettre.Text = "Touch letter a"
            tampon.Text = k
        End If
        If k = 2 Then
            Lettre.Text = "Touch letter b"
            tampon.Text = k
        End If
        If k = 3 Then
            Lettre.Text = "Touch letter c"
            tampon.Text = k
        End If
        If k = 4 Then
            Lettre.Text = "Touch letter d"
            tampon.Text = k
        End If
        If k = 5 Then
            Lettre.Text = "Touch letter e"
            tampon.Text = k
        End If
        If k = 6 Then
            Lettre.Text = "Touch letter f"
            tampon.Text = k
        End If
        If k = 7 Then
            Lettre.Text = "Touch letter g"
            tampon.Text = k
        End If
        If k = 8 Then
            Lettre.Text = "Touch letter h"
            tampon.Text = k
        End If

        If k = 9 Then
            Lettre.Text = "Touch letter i"
            tampon.Text = k
        End If
        If k = 10 Then
            Lettre.Text = "Touch letter j"
            tampon.Text = k
        End If
        If k = 11 Then
            Lettre.Text = "Touch letter k"
            tampon.Text = k
        End If
        If k = 12 Then
            Lettre.Text = "Touch letter l"
            tampon.Text = k
        End If
        If k = 13 Then
            Lettre.Text = "Touch letter m"
            tampon.Text = k
        End If
        If k = 14 Then
            Lettre.Text = "Touch letter n"
            tampon.Text = k
        End If
        If k = 15 Then
            Lettre.Text = "Touch letter o"
            tampon.Text = k
        End If
        If k = 16 Then
            Lettre.Text = "Touch letter p"
            tampon.Text = k
        End If

        If k = 17 Then
            Lettre.Text = "Touch letter q"
            tampon.Text = k
        End If
        If k = 18 Then
            Lettre.Text = "Touch letter r"
            tampon.Text = k
        End If
        If k = 19 Then
            Lettre.Text = "Touch letter s"
            tampon.Text = k
        End If
        If k = 20 Then
            Lettre.Text = "Touch letter t"
            tampon.Text = k
        End If
        If k = 21 Then
            Lettre.Text = "Touch letter u"
            tampon.Text = k
        End If
        If k = 22 Then
            Lettre.Text = "Touch letter v"
            tampon.Text = k
        End If
        If k = 23 Then
            Lettre.Text = "Touch letter w"
            tampon.Text = k
        End If
        If k = 24 Then
            Lettre.Text = "Touch letter x"
            tampon.Text = k
        End If

        If k = 25 Then
            Lettre.Text = "Touch letter y"
            tampon.Text = k
        End If
        If k = 26 Then
            Lettre.Text = "Touch letter z"
            tampon.Text = k
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text. Example: "20"
        ' becomes "19".
        Chrono.Text = Chrono.Text - 1


        '*********************lorsque le temps est fini*********************************************
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' On timeout, TempsFini is shown instead of TexteRater, while both failure cases share
            ' ImageRater.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub

    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub LettreA_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreA.Enter
        ' Enter fires when the box gains focus, by touch, click or Tab. It does not fire again for
        ' the box that already has focus, so touching the same letter twice in a row is judged
        ' only once. A right letter touched after the round has ended (time out or wrong touch)
        ' changes nothing; a wrong one still replaces the message shown.
        If tampon.Text = 1 AndAlso Timer1.Enabled Then
            ' Play returns at once and the sound plays while the praise is shown.
            sonA.Play()
            ' Stopping here freezes Chrono at the seconds left when the choice was made.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        ' At most one of the two blocks runs for each touch; a right letter after the round has
        ' ended runs neither.
        If tampon.Text <> 1 Then
            ' A wrong touch also ends the round. The child must press BtnLecture2 to get a new
            ' letter and restart the count.
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If

    End Sub

    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettreb_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreB.Enter
        ' Same rule as LettreA, with b as index 2.
        If tampon.Text = 2 AndAlso Timer1.Enabled Then
            sonB.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 2 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrec_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreC.Enter
        ' Index 3 is c, matching the third block of the draw chain.
        If tampon.Text = 3 AndAlso Timer1.Enabled Then
            sonC.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 3 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettred_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreD.Enter
        If tampon.Text = 4 AndAlso Timer1.Enabled Then
            sonD.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 4 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettree_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreE.Enter
        If tampon.Text = 5 AndAlso Timer1.Enabled Then
            sonE.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 5 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettref_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreF.Enter
        If tampon.Text = 6 AndAlso Timer1.Enabled Then
            sonF.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 6 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettreg_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreG.Enter
        If tampon.Text = 7 AndAlso Timer1.Enabled Then
            sonG.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 7 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettreh_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreH.Enter
        If tampon.Text = 8 AndAlso Timer1.Enabled Then
            sonH.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 8 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrei_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreI.Enter
        If tampon.Text = 9 AndAlso Timer1.Enabled Then
            sonI.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 9 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrej_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreJ.Enter
        ' Index 10 is j, matching the draw chain. LettreJ's position in the Controls list does not
        ' affect this.
        If tampon.Text = 10 AndAlso Timer1.Enabled Then
            sonJ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 10 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrek_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreK.Enter
        If tampon.Text = 11 AndAlso Timer1.Enabled Then
            sonK.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 11 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrel_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreL.Enter
        If tampon.Text = 12 AndAlso Timer1.Enabled Then
            sonL.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 12 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrem_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreM.Enter
        If tampon.Text = 13 AndAlso Timer1.Enabled Then
            sonM.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 13 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettren_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreN.Enter
        If tampon.Text = 14 AndAlso Timer1.Enabled Then
            sonN.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 14 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettreo_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreO.Enter
        If tampon.Text = 15 AndAlso Timer1.Enabled Then
            sonO.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 15 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrep_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreP.Enter
        If tampon.Text = 16 AndAlso Timer1.Enabled Then
            sonP.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 16 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettreq_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreQ.Enter
        If tampon.Text = 17 AndAlso Timer1.Enabled Then
            sonQ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 17 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrer_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreR.Enter
        If tampon.Text = 18 AndAlso Timer1.Enabled Then
            sonR.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 18 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettres_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreS.Enter
        ' Index 19 is s. LettreS is anchored on all four sides like LettreA, but the form's fixed
        ' size keeps it in place.
        If tampon.Text = 19 AndAlso Timer1.Enabled Then
            sonS.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 19 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettret_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreT.Enter
        If tampon.Text = 20 AndAlso Timer1.Enabled Then
            sonT.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 20 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettreu_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreU.Enter
        If tampon.Text = 21 AndAlso Timer1.Enabled Then
            sonU.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 21 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrev_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreV.Enter
        If tampon.Text = 22 AndAlso Timer1.Enabled Then
            sonV.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 22 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrew_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreW.Enter
        If tampon.Text = 23 AndAlso Timer1.Enabled Then
            sonW.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 23 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrex_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreX.Enter
        If tampon.Text = 24 AndAlso Timer1.Enabled Then
            sonX.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 24 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrey_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreY.Enter
        If tampon.Text = 25 AndAlso Timer1.Enabled Then
            sonY.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 25 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    '**
    'Details.
    'This is the processus that opens when you select one letter.
    'When you select the first possibility, it checks the letter you ask and it tells you (Well done) and a picture and aword if it is the good option or (Try again)and a picture and a word if it is a wrong option.
    '
    Private Sub Lettrez_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreZ.Enter
        ' Index 26 is z, the largest value the draw can produce, so this is the last letter that
        ' can be the target.
        If tampon.Text = 26 AndAlso Timer1.Enabled Then
            sonZ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        If tampon.Text <> 26 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub


End Class
