' Runs a timed letter-recognition round on a form: a random position from 1 to 26 is drawn, the
' matching letter is asked for in the Lettre label, and the position is stored as text in the
' hidden tampon control. Timer1 counts Chrono down by one per tick and shows the time-out result
' when it reaches zero. Each of the 26 letter controls has an Enter handler that compares its own
' position with tampon, plays that letter's recording on a right pick made while Timer1 runs, and
' then shows either the found or the missed images and texts. Load starts the first round, and
' BtnLecture2 starts every later one with the same steps. The round's state lives in the controls:
' tampon holds the target, Timer1.Enabled tells whether the round is still open, and the
' visibility of the result controls shows the outcome.
Imports System.Media

Public Class MFAlphabetLettre3

    ''' <summary>
    ''' One player per letter, created with the form; passing a path to the constructor only records
    ''' its location, and the file is read when Play is first called on that player, so only the
    ''' letters actually found are ever loaded.
    ''' </summary>
    Dim sonA = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\A.wav")
    Dim sonB = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\B.wav")
    Dim sonC = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\C.wav")
    Dim sonD = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\D.wav")
    Dim sonE = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\E.wav")
    Dim sonF = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\F.wav")
    Dim sonG = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\G.wav")
    Dim sonH = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\H.wav")
    Dim sonI = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\I.wav")
    Dim sonJ = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\J.wav")
    Dim sonK = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\K.wav")
    Dim sonL = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\L.wav")
    Dim sonM = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\M.wav")
    Dim sonN = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\N.wav")
    Dim sonO = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\O.wav")
    Dim sonP = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\P.wav")
    Dim sonQ = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Q.wav")
    Dim sonR = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\R.wav")
    Dim sonS = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\S.wav")
    Dim sonT = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\T.wav")
    Dim sonU = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\U.wav")
    Dim sonV = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\V.wav")
    Dim sonW = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\W.wav")
    Dim sonX = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\X.wav")
    Dim sonY = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Y.wav")
    Dim sonZ = New SoundPlayer("C:\SYVEBEX\Audio\francais\alphabet2\Z.wav")

    ''' <summary>
    ''' Target position for the current round, from 1 (a) to 26 (z). Only Load and Lecture2_click
    ''' write it, and the letter handlers never read it: they read the copy kept in tampon.Text.
    ''' </summary>
    Dim k As Integer


    ''' <summary>
    ''' Starts the first round when the form opens, using the same draw-and-prompt steps as
    ''' Lecture2_click, except that Chrono stays hidden, so this round counts down out of sight.
    ''' </summary>
    Private Sub MFAlphabetLettre3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Timer1 must be running before any letter is entered, because the found branch of every
        ' letter handler requires Timer1.Enabled.
        Timer1.Start()
        Chrono.Text = "30"
        BtnLecture2.Visible = True
        Lettre.Visible = True
        Chrono.Visible = False
        ' tampon and tampon2 stay hidden; tampon is used only as storage for the target, and the
        ' letter handlers read it without the user seeing it.
        tampon.Visible = False
        tampon2.Visible = False


        ' Randomize seeds Rnd from the system timer, so each launch draws a different sequence of
        ' letters.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so 26 * Rnd lies in [0, 26), Int
        ' truncates it to 0..25, and the +1 shifts it to 1..26. Example: Rnd = 0.5 gives 13, Int
        ' keeps 13, and k becomes 14, which is n.
        k = Int((26 * Rnd()) + 0) + 1

        Timer1.Start()
        Chrono.Text = "20"
        ' Hides the results of any earlier round so that only the prompt shows until a letter is
        ' entered or the time runs out.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Lettre.Visible = True
        ' The 26 blocks are separate Ifs rather than ElseIf, so every test is evaluated, but
        ' because k holds one value from 1 to 26, exactly one block matches. As a result, Lettre
        ' and tampon are always set after this method runs.
        If (k = 1) Then
            Lettre.Text = "Touche la lettre a"
            ' Assigning the Integer to Text stores it as a string, such as "14"; each letter
            ' handler then converts it back to a number when comparing it with its own position.
            tampon.Text = k

        End If


        If (k = 2) Then
            Lettre.Text = "Touche la lettre b"
            tampon.Text = k

        End If


        If (k = 3) Then
            Lettre.Text = "Touche la lettre c"
            tampon.Text = k

        End If

        If (k = 4) Then
            Lettre.Text = "Touche la lettre d"
            tampon.Text = k

        End If

        If (k = 5) Then
            Lettre.Text = "Touche la lettre e"
            tampon.Text = k

        End If

        If (k = 6) Then
            Lettre.Text = "Touche la lettre f"
            tampon.Text = k

        End If

        If (k = 7) Then
            Lettre.Text = "Touche la lettre g"
            tampon.Text = k

        End If

        If (k = 8) Then
            Lettre.Text = "Touche la lettre h"
            tampon.Text = k


        End If

        If (k = 9) Then
            Lettre.Text = "Touche la lettre i"
            tampon.Text = k


        End If

        If (k = 10) Then
            Lettre.Text = "Touche la lettre j"
            tampon.Text = k


        End If

        If (k = 11) Then
            Lettre.Text = "Touche la lettre k"
            tampon.Text = k


        End If

        If (k = 12) Then
            Lettre.Text = "Touche la lettre l"
            tampon.Text = k


        End If

        If (k = 13) Then
            Lettre.Text = "Touche la lettre m"
            tampon.Text = k


        End If

        If (k = 14) Then
            Lettre.Text = "Touche la lettre n"
            tampon.Text = k

        End If


        If (k = 15) Then
            Lettre.Text = "Touche la lettre o"
            tampon.Text = k


        End If

        If (k = 16) Then
            Lettre.Text = "Touche la lettre p"
            tampon.Text = k


        End If

        If (k = 17) Then
            Lettre.Text = "Touche la lettre q"
            tampon.Text = k

        End If

        If (k = 18) Then
            Lettre.Text = "Touche la lettre r"
            tampon.Text = k


        End If


        If (k = 19) Then
            Lettre.Text = "Touche la lettre s"
            tampon.Text = k


        End If

        If (k = 20) Then
            Lettre.Text = "Touche la lettre t"
            tampon.Text = k


        End If

        If (k = 21) Then
            Lettre.Text = "Touche la lettre u"
            tampon.Text = k


        End If

        If (k = 22) Then
            Lettre.Text = "Touche la lettre v"
            tampon.Text = k


        End If

        If (k = 23) Then
            Lettre.Text = "Touche la lettre w"
            tampon.Text = k


        End If

        If (k = 24) Then
            Lettre.Text = "Touche la lettre x"
            tampon.Text = k


        End If

        If (k = 25) Then
            Lettre.Text = "Touche la lettre y"
            tampon.Text = k


        End If

        ' The last position, 26, is z. The numbers follow alphabetical order, and each one equals
        ' the constant tested by the Enter handler of that letter's control.
        If (k = 26) Then
            Lettre.Text = "Touche la lettre z"
            tampon.Text = k


        End If

    End Sub


    ''' <summary>
    ''' Starts a new round on demand. It redraws k, resets Chrono, clears all result controls, and,
    ''' unlike Load, shows Chrono. Because it restarts Timer1, it also reopens the found branch in
    ''' the letter handlers after a round ended by a pick or by time-out.
    ''' </summary>
    Private Sub Lecture2_click(sender As System.Object, e As System.EventArgs) Handles BtnLecture2.Click

        Randomize()
        ' Uses the same mapping as Load. Example: Rnd = 0.03 gives 26 * 0.03 = 0.78, Int makes it
        ' 0, and k becomes 1, so the prompt asks for a.
        k = Int((26 * Rnd()) + 0) + 1
        Timer1.Start()
        ' Resetting Chrono to "20" gives the new round the full count, even if the button is
        ' pressed while the earlier round is still counting down.
        Chrono.Text = "20"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Lettre.Visible = True
        ' Showing Chrono here makes the countdown visible from the second round on.
        Chrono.Visible = True

        ' The draw can repeat the previous letter; nothing here compares the new k with the old
        ' one.
        If (k = 1) Then
            Lettre.Text = "Touche la lettre a"
            tampon.Text = k

        End If

        If (k = 2) Then
            Lettre.Text = "Touche la lettre b"
            tampon.Text = k

        End If

        If (k = 3) Then
            Lettre.Text = "Touche la lettre c"
            tampon.Text = k

        End If


        If (k = 4) Then
            Lettre.Text = "Touche la lettre d"
            tampon.Text = k


        End If

        If (k = 5) Then
            Lettre.Text = "Touche la lettre e"
            tampon.Text = k


        End If

        If (k = 6) Then
            Lettre.Text = "Touche la lettre f"
            tampon.Text = k


        End If

        If (k = 7) Then
            Lettre.Text = "Touche la lettre g"
            tampon.Text = k

        End If

        If (k = 8) Then
            Lettre.Text = "Touche la lettre h"
            tampon.Text = k


        End If

        If (k = 9) Then
            Lettre.Text = "Touche la lettre i"
            tampon.Text = k


        End If

        If (k = 10) Then
            Lettre.Text = "Touche la lettre j"
            tampon.Text = k


        End If

        If (k = 11) Then
            Lettre.Text = "Touche la lettre k"
            tampon.Text = k


        End If

        If (k = 12) Then
            Lettre.Text = "Touche la lettre l"
            tampon.Text = k


        End If

        If (k = 13) Then
            Lettre.Text = "Touche la lettre m"
            tampon.Text = k


        End If

        If (k = 14) Then
            Lettre.Text = "Touche la lettre n"
            tampon.Text = k


        End If

        If (k = 15) Then
            Lettre.Text = "Touche la lettre o"
            tampon.Text = k

        End If

        If (k = 16) Then
            Lettre.Text = "Touche la lettre p"
            tampon.Text = k


        End If

        If (k = 17) Then
            Lettre.Text = "Touche la lettre q"
            tampon.Text = k


        End If

        If (k = 18) Then
            Lettre.Text = "Touche la lettre r"
            tampon.Text = k


        End If

        If (k = 19) Then
            Lettre.Text = "Touche la lettre s"
            tampon.Text = k


        End If


        If (k = 20) Then
            Lettre.Text = "Touche la lettre t"
            tampon.Text = k


        End If

        If (k = 21) Then
            Lettre.Text = "Touche la lettre u"
            tampon.Text = k


        End If


        If (k = 22) Then
            Lettre.Text = "Touche la lettre v"
            tampon.Text = k
        End If

        If (k = 23) Then
            Lettre.Text = "Touche la lettre w"
            tampon.Text = k

        End If


        If (k = 24) Then
            Lettre.Text = "Touche la lettre x"
            tampon.Text = k

        End If


        If (k = 25) Then
            Lettre.Text = "Touche la lettre y"
            tampon.Text = k

        End If


        If (k = 26) Then
            Lettre.Text = "Touche la lettre z"
            tampon.Text = k

        End If

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 interval while a round is open, and it closes the round when the count
    ''' reaches zero. Each letter handler stops Timer1 first, so a pick made in time means this
    ''' method never reaches zero for that round.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick


        ' Chrono.Text is a string; VB converts it to a number, subtracts 1, and stores the result
        ' back as text. Example: "20" becomes "19", and after 20 ticks it reads "0".
        Chrono.Text -= 1

        ' The string "0" is converted to the number 0 for this test, so the round ends on the tick
        ' that takes the count from "1" to "0".
        If Chrono.Text = 0 Then

            ' Stopping Timer1 sets Enabled to False, which closes the found branch in every letter
            ' handler until BtnLecture2 starts a new round.
            Timer1.Stop()
            ' A time-out shows ImageRater and TempsFini but leaves TexteRater hidden, which
            ' distinguishes it from the missed result shown for a wrong letter.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter fires when the control becomes the active control, so a pick registers when focus
    ''' moves onto the letter. Every one of the 26 handlers below follows this same two-test
    ''' pattern, each with its own letter's position.
    ''' </summary>
    Private Sub LettreA_enter(sender As System.Object, e As System.EventArgs) Handles LettreA.Enter

        ' tampon.Text is converted to a number for this test, and 1 is the position of a. At most
        ' one branch runs; a right pick after the round has ended (time out or wrong pick) runs neither.
        If (tampon.Text = 1 AndAlso Timer1.Enabled) Then
            sonA.Play()
            ' Both branches stop the countdown, so after any answer the round is over until
            ' BtnLecture2 starts a new one. Touching a wrong letter still replaces the result
            ' shown; a right one no longer does once the round has ended.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        ' This test is not tied to Timer1.Enabled. Stopping an already stopped timer changes
        ' nothing, and the visibility changes below still apply, replacing a time-out display with
        ' the missed result.
        If (tampon.Text <> 1) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' With tampon holding "2" and Timer1 running, only the first branch runs: sonB plays and the
    ''' found image and text replace whatever result was shown.
    ''' </summary>
    Private Sub Lettreb_enter(sender As System.Object, e As System.EventArgs) Handles LettreB.Enter
        ' A right pick requires both the matching value and a running timer; a right pick without
        ' the timer matches neither test and leaves the display unchanged.
        If (tampon.Text = 2 AndAlso Timer1.Enabled) Then
            sonB.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 2) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Matches when tampon holds "3". Any other target, including one from a round that has already
    ''' ended, takes the second branch and shows the missed result.
    ''' </summary>
    Private Sub Lettrec_enter(sender As System.Object, e As System.EventArgs) Handles LettreC.Enter
        If (tampon.Text = 3 AndAlso Timer1.Enabled) Then
            sonC.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 3) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Example: if the drawn position was 9 (i), tampon holds "9". Entering D makes 9 &lt;&gt; 4
    ''' true, so Timer1 stops and ImageRater and TexteRater appear, hiding TempsFini even if a
    ''' time-out had shown it.
    ''' </summary>
    Private Sub Lettred_enter(sender As System.Object, e As System.EventArgs) Handles LettreD.Enter
        If (tampon.Text = 4 AndAlso Timer1.Enabled) Then
            sonD.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 4) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Position 5 is e. The found branch stops Timer1 after starting sonE, so the recording plays
    ''' while the Chrono count is frozen at its current value.
    ''' </summary>
    Private Sub Lettree_enter(sender As System.Object, e As System.EventArgs) Handles LettreE.Enter
        If (tampon.Text = 5 AndAlso Timer1.Enabled) Then
            sonE.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 5) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' SoundPlayer.Play starts playback and returns without waiting for the sound to finish, so the
    ''' found image appears while sonF is still playing.
    ''' </summary>
    Private Sub Lettref_enter(sender As System.Object, e As System.EventArgs) Handles LettreF.Enter
        If (tampon.Text = 6 AndAlso Timer1.Enabled) Then
            sonF.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 6) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' After a right pick for g, tampon still holds "7" and Timer1 is stopped, so entering G again
    ''' fails both tests and nothing changes.
    ''' </summary>
    Private Sub Lettreg_enter(sender As System.Object, e As System.EventArgs) Handles LettreG.Enter
        If (tampon.Text = 7 AndAlso Timer1.Enabled) Then
            sonG.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 7) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The constant 8 equals the k value for which Load and Lecture2_click show "Touche la lettre
    ''' h", so the prompt and this handler agree.
    ''' </summary>
    Private Sub Lettreh_enter(sender As System.Object, e As System.EventArgs) Handles LettreH.Enter
        If (tampon.Text = 8 AndAlso Timer1.Enabled) Then
            sonH.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 8) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For target 9, the first branch hides the missed and time-out controls because an earlier
    ''' wrong pick or the time-out may have shown them in this same form.
    ''' </summary>
    Private Sub Lettrei_enter(sender As System.Object, e As System.EventArgs) Handles LettreI.Enter
        If (tampon.Text = 9 AndAlso Timer1.Enabled) Then
            sonI.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 9) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Positions 10 and above are two-digit strings in tampon, such as "10", and the numeric
    ''' conversion compares them by value, not as text.
    ''' </summary>
    Private Sub Lettrej_enter(sender As System.Object, e As System.EventArgs) Handles LettreJ.Enter
        If (tampon.Text = 10 AndAlso Timer1.Enabled) Then
            sonJ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 10) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Letter k is position 11. This handler only reads tampon and never writes it, so the target
    ''' stays the same until Load or Lecture2_click redraws it.
    ''' </summary>
    Private Sub Lettrek_enter(sender As System.Object, e As System.EventArgs) Handles LettreK.Enter
        If (tampon.Text = 11 AndAlso Timer1.Enabled) Then
            sonK.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 11) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Example: tampon "12" with Chrono at "5" and Timer1 running: sonL plays, the timer stops with
    ''' Chrono still showing 5, and the found result is shown.
    ''' </summary>
    Private Sub Lettrel_enter(sender As System.Object, e As System.EventArgs) Handles LettreL.Enter
        If (tampon.Text = 12 AndAlso Timer1.Enabled) Then
            sonL.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 12) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' For m (13), a wrong pick after a correct one still runs the second branch, because tampon
    ''' holds a different number; this replaces the found result with the missed one.
    ''' </summary>
    Private Sub Lettrem_enter(sender As System.Object, e As System.EventArgs) Handles LettreM.Enter
        If (tampon.Text = 13 AndAlso Timer1.Enabled) Then
            sonM.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 13) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Target 14 is n, the position produced by the draw example Rnd = 0.5 in Load.
    ''' </summary>
    Private Sub Lettren_enter(sender As System.Object, e As System.EventArgs) Handles LettreN.Enter
        If (tampon.Text = 14 AndAlso Timer1.Enabled) Then
            sonN.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 14) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Both branches set TempsFini to hidden, so after this handler runs, only one result message
    ''' (found or missed) remains visible.
    ''' </summary>
    Private Sub Lettreo_enter(sender As System.Object, e As System.EventArgs) Handles LettreO.Enter
        If (tampon.Text = 15 AndAlso Timer1.Enabled) Then
            sonO.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 15) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Position 16 is p. Every branch sets all four result controls explicitly, so the outcome
    ''' shown never depends on what the previous pick displayed.
    ''' </summary>
    Private Sub Lettrep_enter(sender As System.Object, e As System.EventArgs) Handles LettreP.Enter
        If (tampon.Text = 16 AndAlso Timer1.Enabled) Then
            sonP.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 16) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Target 17 (q): when the timer has stopped and the value matches, both tests are false, which
    ''' is the only case in which entering the letter leaves every control unchanged.
    ''' </summary>
    Private Sub Lettreq_enter(sender As System.Object, e As System.EventArgs) Handles LettreQ.Enter
        If (tampon.Text = 17 AndAlso Timer1.Enabled) Then
            sonQ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 17) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Example: tampon "18" with Timer1 stopped by a time-out: the first test fails on Enabled and
    ''' the second fails on the value, so TempsFini stays on screen.
    ''' </summary>
    Private Sub Lettrer_enter(sender As System.Object, e As System.EventArgs) Handles LettreR.Enter
        If (tampon.Text = 18 AndAlso Timer1.Enabled) Then
            sonR.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 18) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Position 19 is s. sonS is the only player used in this handler; no other letter's recording
    ''' can play from here.
    ''' </summary>
    Private Sub Lettres_enter(sender As System.Object, e As System.EventArgs) Handles LettreS.Enter
        If (tampon.Text = 19 AndAlso Timer1.Enabled) Then
            sonS.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 19) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For t (20), the missed branch hides ImageTrouver and TexteTrouver, so a wrong pick made
    ''' after a right one shows the missed result alone.
    ''' </summary>
    Private Sub Lettret_enter(sender As System.Object, e As System.EventArgs) Handles LettreT.Enter
        If (tampon.Text = 20 AndAlso Timer1.Enabled) Then
            sonT.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 20) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Target 21 is u. As in every handler, Timer1.Stop comes before the visibility changes, so no
    ''' further tick can run between the result and the display update.
    ''' </summary>
    Private Sub Lettreu_enter(sender As System.Object, e As System.EventArgs) Handles LettreU.Enter
        If (tampon.Text = 21 AndAlso Timer1.Enabled) Then
            sonU.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 21) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Position 22 is v. Once a wrong pick has stopped the timer, a right pick on v can no longer
    ''' reach sonV until Lecture2_click starts a new round.
    ''' </summary>
    Private Sub Lettrev_enter(sender As System.Object, e As System.EventArgs) Handles LettreV.Enter
        If (tampon.Text = 22 AndAlso Timer1.Enabled) Then
            sonV.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 22) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Target 23 (w): the found test reads Timer1.Enabled at the moment of entry, so a pick that
    ''' lands after the tick that reached zero counts as missed, not found.
    ''' </summary>
    Private Sub Lettrew_enter(sender As System.Object, e As System.EventArgs) Handles LettreW.Enter
        If (tampon.Text = 23 AndAlso Timer1.Enabled) Then
            sonW.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 23) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Position 24 is x. The value compared here is the text last written to tampon, which Load and
    ''' Lecture2_click always set, since their draw covers every position from 1 to 26.
    ''' </summary>
    Private Sub Lettrex_enter(sender As System.Object, e As System.EventArgs) Handles LettreX.Enter
        If (tampon.Text = 24 AndAlso Timer1.Enabled) Then
            sonX.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 24) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Target 25 is y, one of the two highest positions, which the draw reaches only when Int
    ''' yields 24 or 25 before the +1.
    ''' </summary>
    Private Sub Lettrey_enter(sender As System.Object, e As System.EventArgs) Handles LettreY.Enter
        If (tampon.Text = 25 AndAlso Timer1.Enabled) Then
            sonY.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        If (tampon.Text <> 25) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Position 26 is z, the top of the 1..26 range. The draw reaches it only when 26 * Rnd is at
    ''' least 25, that is, when Rnd is at least about 0.9615.
    ''' </summary>
    Private Sub Lettrez_enter(sender As System.Object, e As System.EventArgs) Handles LettreZ.Enter
        If (tampon.Text = 26 AndAlso Timer1.Enabled) Then
            sonZ.Play()
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

        End If
        ' The last wrong-pick test in the class. Like the other 25, it covers every value except
        ' this handler's own position, so entering z during any other round shows the missed
        ' result.
        If (tampon.Text <> 26) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

End Class
