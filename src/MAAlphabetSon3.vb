''' <summary>
''' Runs a timed English-alphabet quiz: a random number from 1 to 26 picks a target letter, its
''' prompt goes into Lettre, the number is kept as text in the hidden tampon label, and Timer1
''' counts Chrono down from 20. Each of the 26 letter controls compares its own fixed number with
''' tampon when it gains focus, so tampon is the state the letter handlers share with the round
''' setup. A match while Timer1 is still enabled plays that letter's recording and shows the success
''' display, while any other letter stops the timer and shows the failure display. When Chrono
''' reaches 0 the tick handler stops the timer, after which a correct letter no longer scores, and
''' BtnLecture2 draws a new letter and restarts the countdown.
''' </summary>
Public Class MAAlphabetSon3
    ''' <summary>
    ''' Field initializers run before any constructor code, and this field has none, so it is still
    ''' Nothing when Son's path is built below; VB's &amp; operator turns Nothing into no text.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' One player per letter, numbered the way the letter handlers test them: sonA for 1 through
    ''' sonZ for 26. Declared without As, so these fields are Object and every call on them is
    ''' late-bound. SoundPlayer reads the file only when Play or Load is first called, so a bad path
    ''' shows up at Play rather than here.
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
    ''' Target letter number of the current round, always 1 to 26 after a draw; the letter handlers
    ''' read it back through tampon.Text, not through this field.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' Prompt sound played once on load. Its path is chemin followed by a literal that starts with
    ''' a backslash, so while chemin is Nothing the path is rooted at the current drive, unlike the
    ''' fixed C: paths of the letter players.
    ''' </summary>
    Dim Son = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\click and listens.wav")

    ''' <summary>
    ''' Sets up the first round when the form loads: plays the prompt, draws a letter and starts the
    ''' countdown. Unlike Lecture2_click it leaves Chrono hidden, so the first round counts down
    ''' unseen until the button starts a new one.
    ''' </summary>
    Private Sub MAAlphabetSon3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lowercase play still resolves because the call is late-bound and VB names are
        ' case-insensitive; the sound plays asynchronously, so the rest of the setup does not wait
        ' for it.
        Son.play()
        Timer1.Start()
        ' Overwritten with 20 a few lines below before any tick can run, since Tick is handled on
        ' this same UI thread only after Load returns.
        Chrono.Text = "30"
        BtnLecture2.Visible = True
        Lettre.Visible = True
        Chrono.Visible = False
        ' tampon stays hidden because it only carries the target number to the Enter handlers;
        ' tampon2 is used nowhere else in this class.
        tampon.Visible = False
        tampon2.Visible = False

        ' Seeds Rnd from the system timer so each load draws a different sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so 26 * Rnd lies in [0, 26), Int truncates it to 0..25
        ' and the + 1 shifts it to 1..26. For example Rnd = 0.5 gives 13 + 1 = 14, the letter n;
        ' Rnd = 0.99 gives Int(25.74) + 1 = 26, the letter z.
        k = Int((26 * Rnd()) + 0) + 1

        ' Calling Start on a timer that is already running changes nothing; the countdown is the
        ' one started above.
        Timer1.Start()
        ' Each round allows 20 ticks before the timeout branch in Timer1_Tick; how long a tick
        ' lasts is Timer1.Interval.
        Chrono.Text = "20"
        ' Clears every result display so the new round starts with neither success, failure nor
        ' timeout shown.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Lettre.Visible = True

        ' Exactly one of these 26 tests matches, because k is always 1..26. Each one writes the
        ' English prompt and copies k into tampon, converting the integer to text implicitly. The
        ' number-to-letter order here must stay in step with the numbers tested by the letter
        ' Enter handlers, or the prompted letter would not score.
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

        ' From 10 upward tampon holds two characters, such as "10"; the handlers compare it as a
        ' number, so "10" never matches the test for 1.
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

        ' Top of the range, reached only when Int(26 * Rnd) is 25.
        If k = 26 Then
            Lettre.Text = "Touch letter z"
            tampon.Text = k

        End If

    End Sub

    ''' <summary>
    ''' Starts a fresh round on demand with the same draw as the form load, and also makes Chrono
    ''' visible. Because it restarts Timer1 and rewrites tampon, it reopens scoring after a timeout
    ''' or after any answer.
    ''' </summary>
    Private Sub Lecture2_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecture2.Click
        '(entre les parenthéses, fixer les bornes de la loterie à proposer)
        Randomize()
        '(entre les parenthéses, mettre la borne maxi + 1 , 
        k = Int((26 * Rnd()) + 0) + 1

        ' Start re-enables the timer after a win, a loss or a timeout; without it the
        ' correct-letter branch in every handler would stay blocked.
        Timer1.Start()
        ' Resets the count even when the previous round still had ticks left.
        Chrono.Text = "20"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Lettre.Visible = True
        ' Only this path shows the countdown; the load handler leaves it hidden.
        Chrono.Visible = True

        ' Same mapping as in the load handler; both copies must be changed together so prompt and
        ' tampon agree.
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

    ''' <summary>
    ''' Decrements the countdown stored as text: under late binding Chrono.Text is converted to a
    ''' number, reduced by 1 and written back, so "20" becomes "19". Starting from 20, the twentieth
    ''' tick leaves it at 0 and ends the round.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' Compares numerically, so "0" equals 0. The test runs right after each decrement and the
        ' timer is stopped here, so the count does not go below 0 from a start of 20.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' A timeout shows ImageRater and TempsFini but, unlike a wrong letter, leaves
            ' TexteRater hidden.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter fires when this letter control gains focus, by click or keyboard, so choosing the
    ''' control that already has focus raises nothing. Letter a is number 1.
    ''' </summary>
    Private Sub LettreA_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreA.Enter
        ' AndAlso reads Timer1.Enabled only when the number matches; a disabled timer means the
        ' round is over, by timeout or an earlier answer, so the letter no longer scores.
        If tampon.Text = 1 AndAlso Timer1.Enabled Then
            sonA.Play()
            ' Stopping the timer freezes Chrono at its current value and, through the Enabled
            ' check, blocks a second success in the same round.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If
        ' At most one block runs on each entry; a correct letter after the round has ended runs
        ' neither. A wrong answer plays no sound.
        If tampon.Text <> 1 Then
            ' Stops the countdown without checking Enabled, so a wrong letter also replaces an
            ' earlier success display in the same round.
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Hides TempsFini so a wrong letter after a timeout swaps the timeout message for the
            ' wrong-letter one.
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Letter b, number 2; same two-branch structure as LettreA_enter with only the number and the
    ''' player changed.
    ''' </summary>
    Private Sub Lettreb_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreB.Enter
        ' If tampon holds "2" but Chrono has already reached 0, Timer1 is disabled and this branch
        ' is skipped: no sound and no success display.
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

    ''' <summary>
    ''' Letter c, number 3. The comparison converts tampon.Text to a number on every entry, so the
    ''' label must keep holding a valid number while these handlers can fire.
    ''' </summary>
    Private Sub Lettrec_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreC.Enter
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

    ''' <summary>
    ''' Letter d, number 4. Trace: tampon is "4" and the timer is running, so sonD plays, Chrono
    ''' freezes, and the found image and text appear.
    ''' </summary>
    Private Sub Lettred_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreD.Enter
        If tampon.Text = 4 AndAlso Timer1.Enabled Then
            sonD.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If
        ' With tampon "7", entering d takes only this branch: the timer stops and the missed image
        ' and text appear, whatever Chrono shows.
        If tampon.Text <> 4 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Letter e, number 5; the two conditions cannot both hold, so at most one block runs on each
    ''' entry.
    ''' </summary>
    Private Sub Lettree_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreE.Enter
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

    ''' <summary>
    ''' Letter f, number 6. The player field and the number here must stay paired with the f prompt
    ''' in both mapping blocks.
    ''' </summary>
    Private Sub Lettref_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreF.Enter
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

    ''' <summary>
    ''' Letter g, number 7; a correct g after a wrong answer in the same round finds the timer
    ''' stopped and does nothing.
    ''' </summary>
    Private Sub Lettreg_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreG.Enter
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

    ''' <summary>
    ''' Letter h, number 8.
    ''' </summary>
    Private Sub Lettreh_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreH.Enter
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

    ''' <summary>
    ''' Letter i, number 9, the last one-digit number stored in tampon.
    ''' </summary>
    Private Sub Lettrei_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreI.Enter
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

    ''' <summary>
    ''' Letter j, number 10; tampon holds "10", which converts to 10 and matches only here.
    ''' </summary>
    Private Sub Lettrej_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreJ.Enter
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

    ''' <summary>
    ''' Letter k, number 11.
    ''' </summary>
    Private Sub Lettrek_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreK.Enter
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

    ''' <summary>
    ''' Letter l, number 12; the missed branch below runs for all 25 other numbers, with or without
    ''' a running timer.
    ''' </summary>
    Private Sub Lettrel_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreL.Enter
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

    ''' <summary>
    ''' Letter m, number 13.
    ''' </summary>
    Private Sub Lettrem_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreM.Enter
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

    ''' <summary>
    ''' Letter n, number 14, the letter drawn when Rnd returns 0.5.
    ''' </summary>
    Private Sub Lettren_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreN.Enter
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

    ''' <summary>
    ''' Letter o, number 15.
    ''' </summary>
    Private Sub Lettreo_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreO.Enter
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

    ''' <summary>
    ''' Letter p, number 16; after a success here, entering another letter still reaches its missed
    ''' branch and switches the display to failure.
    ''' </summary>
    Private Sub Lettrep_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreP.Enter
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

    ''' <summary>
    ''' Letter q, number 17.
    ''' </summary>
    Private Sub Lettreq_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreQ.Enter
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

    ''' <summary>
    ''' Letter r, number 18.
    ''' </summary>
    Private Sub Lettrer_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreR.Enter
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

    ''' <summary>
    ''' Letter s, number 19.
    ''' </summary>
    Private Sub Lettres_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreS.Enter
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

    ''' <summary>
    ''' Letter t, number 20; the same number as Chrono's starting count, but the two are unrelated
    ''' values.
    ''' </summary>
    Private Sub Lettret_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreT.Enter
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

    ''' <summary>
    ''' Letter u, number 21.
    ''' </summary>
    Private Sub Lettreu_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreU.Enter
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

    ''' <summary>
    ''' Letter v, number 22.
    ''' </summary>
    Private Sub Lettrev_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreV.Enter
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

    ''' <summary>
    ''' Letter w, number 23.
    ''' </summary>
    Private Sub Lettrew_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreW.Enter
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

    ''' <summary>
    ''' Letter x, number 24.
    ''' </summary>
    Private Sub Lettrex_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreX.Enter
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

    ''' <summary>
    ''' Letter y, number 25.
    ''' </summary>
    Private Sub Lettrey_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreY.Enter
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

    ''' <summary>
    ''' Letter z, number 26, the top of the drawn range, so every value k can take has a matching
    ''' handler.
    ''' </summary>
    Private Sub Lettrez_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreZ.Enter
        If tampon.Text = 26 AndAlso Timer1.Enabled Then
            sonZ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If
        ' Every number from 1 to 25 lands here, whether or not the round is still running.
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
