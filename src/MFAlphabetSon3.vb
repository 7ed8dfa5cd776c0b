''' <summary>
''' Runs a timed letter-recognition round: a letter from a to z is drawn at random and shown as an
''' instruction in Lettre, and its number from 1 to 26 is kept as text in the hidden tampon label.
''' Timer1 counts Chrono down by one on each tick from 20 and ends the round at 0. Each of the 26
''' letter controls handles its Enter event by comparing tampon with its own number. A match while
''' Timer1 still runs plays that letter's sound and shows the success controls, and any other letter
''' shows the failure controls. Both paths stop Timer1, so Timer1.Enabled tells the handlers whether
''' a round is still open, and only Load and BtnLecture2 start it again with a new letter.
''' </summary>
Public Class MFAlphabetSon3

    ''' <summary>
    ''' Each player is built from a file path only, and the WAV is read when Play is called rather
    ''' than when the form is created. These fields are declared with Dim and no As clause, so they
    ''' are typed Object and every Play call below is late-bound. sonA to sonZ are played by the
    ''' handlers for a to z, in that order.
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
    Dim sonY = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SONSY.wav")
    Dim sonZ = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet\SonZ.wav")

    ''' <summary>
    ''' Number of the letter drawn for the current round, 1 for a up to 26 for z. It only selects
    ''' the instruction and is copied into tampon, and tampon is what the letter handlers compare
    ''' against.
    ''' </summary>
    Dim k As Integer

    ''' <summary>
    ''' Opens the first round as soon as the form loads, using the same draw as BtnLecture2 but
    ''' keeping the countdown hidden.
    ''' </summary>
    Private Sub MFAlphabetSon3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The timer is started here and again below. Starting a Timer that is already running
        ' changes nothing, and no tick can be handled while Load is still running on the UI
        ' thread, so the first tick always sees Chrono at "20".
        Timer1.Start()
        ' Replaced by "20" a few lines down before any tick can read it.
        Chrono.Text = "30"
        BtnLecture2.Visible = True
        Lettre.Visible = True
        ' Timer1 keeps counting while Chrono is hidden, and the time out still ends the round.
        ' Only BtnLecture2 makes the countdown visible.
        Chrono.Visible = False
        tampon.Visible = False
        tampon2.Visible = False

        ' Randomize seeds Rnd from the system timer, so each opening of the form draws a different
        ' sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so 26 * Rnd() lies in [0, 26), Int floors it to 0..25 and
        ' the + 1 shifts it to 1..26. For example, Rnd() = 0.5 gives 13 + 1 = 14, the letter n,
        ' and Rnd() = 0.99 gives Int(25.74) + 1 = 26, the letter z.
        k = Int((26 * Rnd()) + 0) + 1
        Timer1.Start()
        Chrono.Text = "20"
        ' Clears any result left from an earlier round, so neither success, failure nor time out
        ' is shown at the start.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        Lettre.Visible = True

        ' Exactly one of the 26 branches matches because k is always in 1..26, so tampon always
        ' ends up holding a number. The handlers rely on this: comparing tampon.Text with a number
        ' converts the text, and that conversion throws on text that is not numeric.
        If k = 1 Then
            Lettre.Text = "Touche la lettre a"
            ' The Integer k is stored as its decimal text, so 14 becomes "14".
            tampon.Text = k
        End If
        If k = 2 Then
            Lettre.Text = "Touche la lettre b"
            tampon.Text = k
        End If
        If k = 3 Then
            Lettre.Text = "Touche la lettre c"
            tampon.Text = k
        End If
        If k = 4 Then
            Lettre.Text = "Touche la lettre d"
            tampon.Text = k
        End If
        If k = 5 Then
            Lettre.Text = "Touche la lettre e"
            tampon.Text = k
        End If
        If k = 6 Then
            Lettre.Text = "Touche la lettre f"
            tampon.Text = k
        End If
        If k = 7 Then
            Lettre.Text = "Touche la lettre g"
            tampon.Text = k
        End If
        If k = 8 Then
            Lettre.Text = "Touche la lettre h"
            tampon.Text = k
        End If
        If k = 9 Then
            Lettre.Text = "Touche la lettre i"
            tampon.Text = k
        End If
        If k = 10 Then
            Lettre.Text = "Touche la lettre j"
            tampon.Text = k
        End If
        If k = 11 Then
            Lettre.Text = "Touche la lettre k"
            tampon.Text = k
        End If
        If k = 12 Then
            Lettre.Text = "Touche la lettre l"
            tampon.Text = k
        End If
        If k = 13 Then
            Lettre.Text = "Touche la lettre m"
            tampon.Text = k
        End If
        If k = 14 Then
            Lettre.Text = "Touche la lettre n"
            tampon.Text = k
        End If
        If k = 15 Then
            Lettre.Text = "Touche la lettre o"
            tampon.Text = k
        End If
        If k = 16 Then
            Lettre.Text = "Touche la lettre p"
            tampon.Text = k
        End If
        If k = 17 Then
            Lettre.Text = "Touche la lettre q"
            tampon.Text = k
        End If
        If k = 18 Then
            Lettre.Text = "Touche la lettre r"
            tampon.Text = k
        End If
        If k = 19 Then
            Lettre.Text = "Touche la lettre s"
            tampon.Text = k
        End If
        If k = 20 Then
            Lettre.Text = "Touche la lettre t"
            tampon.Text = k
        End If
        If k = 21 Then
            Lettre.Text = "Touche la lettre u"
            tampon.Text = k
        End If
        If k = 22 Then
            Lettre.Text = "Touche la lettre v"
            tampon.Text = k
        End If
        If k = 23 Then
            Lettre.Text = "Touche la lettre w"
            tampon.Text = k
        End If
        If k = 24 Then
            Lettre.Text = "Touche la lettre x"
            tampon.Text = k
        End If
        If k = 25 Then
            Lettre.Text = "Touche la lettre y"
            tampon.Text = k
        End If
        If k = 26 Then
            Lettre.Text = "Touche la lettre z"
            tampon.Text = k
        End If

    End Sub
    ''' <summary>
    ''' Starts a new round on demand, with a fresh letter and the countdown back at 20. Besides
    ''' Load, this is the only code that restarts Timer1, so it is the only way to reopen a round
    ''' after a success, a wrong pick or a time out.
    ''' </summary>
    Private Sub Lecture2_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecture2.Click

        Randomize()
        ' Same draw as in Load: k is uniform over 1..26, and the letter of the previous round can
        ' come up again.
        k = Int((26 * Rnd()) + 0) + 1
        ' Restarting the timer sets Timer1.Enabled back to True, which the correct-letter test in
        ' every handler requires.
        Timer1.Start()
        Chrono.Text = "20"
        ' Hides all outcome controls, so the new round begins with a blank result area.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        Lettre.Visible = True
        ' Unlike Load, this makes the countdown visible, so it shows from the second round on.
        Chrono.Visible = True

        ' Same mapping as in Load, from k = 1 for a up to k = 26 for z. Each branch also stores k
        ' in tampon as the number the letter handlers compare against.
        If k = 1 Then
            Lettre.Text = "Touche la lettre a"
            tampon.Text = k
        End If
        If k = 2 Then
            Lettre.Text = "Touche la lettre b"
            tampon.Text = k
        End If
        If k = 3 Then
            Lettre.Text = "Touche la lettre c"
            tampon.Text = k
        End If
        If k = 4 Then
            Lettre.Text = "Touche la lettre d"
            tampon.Text = k
        End If
        If k = 5 Then
            Lettre.Text = "Touche la lettre e"
            tampon.Text = k
        End If
        If k = 6 Then
            Lettre.Text = "Touche la lettre f"
            tampon.Text = k
        End If
        If k = 7 Then
            Lettre.Text = "Touche la lettre g"
            tampon.Text = k
        End If
        If k = 8 Then
            Lettre.Text = "Touche la lettre h"
            tampon.Text = k
        End If
        If k = 9 Then
            Lettre.Text = "Touche la lettre i"
            tampon.Text = k
        End If
        If k = 10 Then
            Lettre.Text = "Touche la lettre j"
            tampon.Text = k
        End If
        If k = 11 Then
            Lettre.Text = "Touche la lettre k"
            tampon.Text = k
        End If
        If k = 12 Then
            Lettre.Text = "Touche la lettre l"
            tampon.Text = k
        End If
        If k = 13 Then
            Lettre.Text = "Touche la lettre m"
            tampon.Text = k
        End If
        If k = 14 Then
            Lettre.Text = "Touche la lettre n"
            tampon.Text = k
        End If
        If k = 15 Then
            Lettre.Text = "Touche la lettre o"
            tampon.Text = k
        End If
        If k = 16 Then
            Lettre.Text = "Touche la lettre p"
            tampon.Text = k
        End If
        If k = 17 Then
            Lettre.Text = "Touche la lettre q"
            tampon.Text = k
        End If
        If k = 18 Then
            Lettre.Text = "Touche la lettre r"
            tampon.Text = k
        End If
        If k = 19 Then
            Lettre.Text = "Touche la lettre s"
            tampon.Text = k
        End If
        If k = 20 Then
            Lettre.Text = "Touche la lettre t"
            tampon.Text = k
        End If
        If k = 21 Then
            Lettre.Text = "Touche la lettre u"
            tampon.Text = k
        End If
        If k = 22 Then
            Lettre.Text = "Touche la lettre v"
            tampon.Text = k
        End If
        If k = 23 Then
            Lettre.Text = "Touche la lettre w"
            tampon.Text = k
        End If
        If k = 24 Then
            Lettre.Text = "Touche la lettre x"
            tampon.Text = k
        End If
        If k = 25 Then
            Lettre.Text = "Touche la lettre y"
            tampon.Text = k
        End If
        If k = 26 Then
            Lettre.Text = "Touche la lettre z"
            tampon.Text = k
        End If


    End Sub
    ''' <summary>
    ''' Counts down one step per tick and ends the round when Chrono reaches zero. The tick interval
    ''' is set outside this code.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, decremented and written back as text, so "20"
        ' becomes "19". Starting from "20", the twentieth tick brings it to "0".
        Chrono.Text -= 1
        ' The numeric test matches "0". Once Timer1 is stopped no further ticks arrive, so Chrono
        ' never goes below zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' A time out shows ImageRater and TempsFini but not TexteRater, which only a wrong
            ' pick shows. The success controls are hidden as well.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Handles focus arriving on LettreA, the control for letter a, number 1. Enter is raised only
    ''' when focus moves onto the control, so choosing the control that already has focus raises no
    ''' new event.
    ''' </summary>
    Private Sub LettreA_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreA.Enter
        ' The comparison converts tampon.Text to a number, so "1" matches 1. AndAlso evaluates
        ' Timer1.Enabled only after the number has matched, and together the two tests limit
        ' success to an open round.
        If tampon.Text = 1 AndAlso Timer1.Enabled Then

            ' Play starts the sound and returns at once, so the display below updates while the
            ' sound is playing.
            sonA.Play()

            ' Freezes the countdown at its current value. A correct pick made after the round
            ' ended (time out or wrong pick) does not land here, so its outcome stays.
            Timer1.Stop()
            ' The success image and text replace any failure or time-out display left over from
            ' this round.
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        ' At most one block runs on each pick; a correct pick after the round has ended runs neither.
        If tampon.Text <> 1 Then
            ' A wrong pick also ends the round. Until BtnLecture2 starts a new round, a later right
            ' pick changes nothing and a later wrong pick shows the failure again.
            Timer1.Stop()
            ' This block does not test Timer1.Enabled, so it also runs after a success or a time
            ' out and replaces that display with the failure one.
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LettreA, with number 2 for b. When tampon holds "2" and the round is open,
    ''' sonB plays and success shows. When tampon holds any other number, failure shows.
    ''' </summary>
    Private Sub Lettreb_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreB.Enter
        If tampon.Text = 2 AndAlso Timer1.Enabled Then

            sonB.Play()

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        ' For a round drawn with k = 5, tampon is "5", so this test is true and picking b counts
        ' as a miss.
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
    ''' For c the number is 3. If tampon is "3" but the timer has already stopped, neither block
    ''' runs and the screen keeps its last result.
    ''' </summary>
    Private Sub Lettrec_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreC.Enter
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
    ''' Letter d is number 4. If the round was drawn with k = 4 and Chrono has already reached "0",
    ''' this pick changes nothing, because the time out stopped Timer1.
    ''' </summary>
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
    ''' <summary>
    ''' Letter e is number 5. A correct pick freezes Chrono at the value it shows, for example "12",
    ''' and that value stays on screen until BtnLecture2 resets it to "20".
    ''' </summary>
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
    ''' <summary>
    ''' Letter f is number 6. Picking f in a round drawn with k = 9 stops the countdown and shows
    ''' ImageRater together with TexteRater.
    ''' </summary>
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
    ''' <summary>
    ''' Letter g is number 7. The two tests are exact opposites on the number, so in an open round
    ''' exactly one block runs for each pick.
    ''' </summary>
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
        ' In a miss the countdown stops at its current value, so Chrono shows how much time was
        ' left when the wrong letter was chosen.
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
    ''' Letter h is number 8, and a correct pick plays sonH. Only the sound and the number differ
    ''' from the other handlers, not the flow.
    ''' </summary>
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
    ''' <summary>
    ''' Letter i is number 9. The handler compares tampon, not the text in Lettre, so the
    ''' instruction and tampon must always be set together, as Load and BtnLecture2 do.
    ''' </summary>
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
    ''' <summary>
    ''' Letter j is number 10. The comparison is numeric, so "10" matches here and not in the
    ''' handler for 1, even though the text begins with "1".
    ''' </summary>
    Private Sub Lettrej_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreJ.Enter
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
    ''' Letter k is number 11. This handler reads only tampon and never the k field, so redrawing k
    ''' without updating tampon would not change what counts as correct.
    ''' </summary>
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
    ''' <summary>
    ''' Letter l is number 12. A wrong pick plays no sound; only the correct branch calls Play.
    ''' </summary>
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
    ''' <summary>
    ''' Letter m is number 13. If Rnd() returned 0.47, then 26 * 0.47 = 12.22 floors to 12 and
    ''' adding 1 gives 13, so m would be the right answer.
    ''' </summary>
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
    ''' <summary>
    ''' Letter n is number 14. Picking n twice in a row with no other control focused in between
    ''' raises Enter only once.
    ''' </summary>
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
    ''' <summary>
    ''' Letter o is number 15. After a correct pick, choosing any other letter still shows the
    ''' failure display, because that block is not limited to open rounds.
    ''' </summary>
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
            ' ImageRater and TexteRater are shown together here, which tells a wrong pick apart
            ' from a time out, where TexteRater stays hidden.
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Letter p is number 16. A correct pick hides TempsFini, but it can only be visible after a
    ''' time out, and by then Timer1 is stopped and the success branch cannot run.
    ''' </summary>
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
    ''' <summary>
    ''' Letter q is number 17. The success branch stops Timer1 after starting the sound, so the
    ''' timer cannot tick between the correct pick and the success display.
    ''' </summary>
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
    ''' <summary>
    ''' Letter r is number 18. As in every handler, both branches change only the visibility of the
    ''' shared outcome controls and never touch Lettre or tampon.
    ''' </summary>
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
    ''' <summary>
    ''' Letter s is number 19. The letter stays drawn until the next round, so after a miss the same
    ''' instruction stays in Lettre.
    ''' </summary>
    Private Sub Lettres_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreS.Enter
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
    ''' Letter t is number 20. Chrono also starts from 20, but the two values are unrelated: one
    ''' counts ticks, the other identifies t.
    ''' </summary>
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
    ''' <summary>
    ''' Letter u is number 21. Entering u with tampon at "21" while Chrono reads "3" plays sonU and
    ''' leaves "3" frozen on screen.
    ''' </summary>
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
    ''' <summary>
    ''' Letter v is number 22. The same outcome controls are toggled by all 26 handlers and the
    ''' timer, so the visible result is always that of the last event handled.
    ''' </summary>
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
    ''' <summary>
    ''' Letter w is number 23. Picking w with tampon at "22" counts as a miss even though the two
    ''' letters sit side by side in the alphabet.
    ''' </summary>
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
    ''' <summary>
    ''' Letter x is number 24. Each pick is judged only against tampon, so earlier picks in the same
    ''' round have no effect on the result.
    ''' </summary>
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
    ''' <summary>
    ''' Letter y is number 25. Rnd() values from about 0.923 up to just below 0.962 give
    ''' Int(24.0..24.99) + 1 = 25, which draws y.
    ''' </summary>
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
    ''' <summary>
    ''' Letter z is number 26, the top of the range produced by the draw, so z is drawn whenever
    ''' Rnd() is about 0.962 or higher.
    ''' </summary>
    Private Sub Lettrez_enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreZ.Enter
        If tampon.Text = 26 AndAlso Timer1.Enabled Then

            ' The last player, sonZ, is used only here, and like the others it plays only on a
            ' correct pick within an open round.
            sonZ.Play()

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        ' Any number from 1 to 25 in tampon makes this test true, so picking z in every round not
        ' drawn as z counts as a miss.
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
