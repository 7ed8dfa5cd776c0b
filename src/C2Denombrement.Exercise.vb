' Runs two timed counting drills on one form: exercise 1 asks for the number of arrangements
' n!/(n-p)!, and exercise 2 asks for the number of combinations n!/(p!(n-p)!). Each generate
' button draws new values of n and p into class-level fields and looks up the factorials it needs
' into labels. It then stores the expected answer in a hidden buffer label while a mask covers the
' answer area. The reveal button for exercise 1 copies its buffer into view, rebuilds the formula
' steps and grades the typed reply. Timer1 drives one countdown shared by both exercises, so
' starting either exercise resets it, and when it runs out it reveals both answers.
Partial Class C2Denombrement
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clears the four verdict labels so no check mark or cross shows before an exercise has been
    ''' answered.
    ''' </summary>
    Private Sub C2Denombrement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        appreciation.Text = ""
        appreciation2.Text = ""
        appreciation3.Text = ""
        appreciation4.Text = ""

    End Sub


    ''' <summary>
    ''' Starts exercise 1 by clearing the previous reply, answer and verdict, then raises the mask
    ''' that hides the answer until it is revealed.
    ''' </summary>
    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click

        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""
        masque1.Visible = True


        ' Timer1 and the four countdown labels are shared with exercise 2, so this resets a
        ' running exercise 2 countdown to 180 as well.
        Timer1.Start()
        Chrono.Text = "180"
        chrono2.Text = "180"
        Chrono3.Text = "180"
        Chrono4.Text = "180"


        ' Randomize seeds the generator from the system timer, so each click gives a different
        ' draw.
        Randomize()
        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1

        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1

        ' i lies in 0..4 and p in 0..6, so n = p + i lies in 0..10 and n is never less than p; n -
        ' p is therefore never negative, and the tables below, which run up to 12, always set
        ' their label.
        i = Int(5 * (Rnd() + 0))
        p = Int(7 * (Rnd() + 0))
        n = p + i

        ' Lookup table that writes n! into ValeurN, with 0! and 1! both giving 1.
        If n = 0 Or n = 1 Then
            ValeurN.Text = 1
        End If
        If n = 2 Then
            ValeurN.Text = 2
        End If
        If n = 3 Then
            ValeurN.Text = 6
        End If
        If n = 4 Then
            ValeurN.Text = 24
        End If
        If n = 5 Then
            ValeurN.Text = 120
        End If
        If n = 6 Then
            ValeurN.Text = 720
        End If
        If n = 7 Then
            ValeurN.Text = 5040
        End If
        If n = 8 Then
            ValeurN.Text = 40320
        End If
        If n = 9 Then
            ValeurN.Text = 362880
        End If
        If n = 10 Then
            ValeurN.Text = 3628800
        End If
        If n = 11 Then
            ValeurN.Text = 39916800
        End If
        If n = 12 Then
            ValeurN.Text = 479001600
        End If


        ' Since n - p equals i, this table writes i!, the denominator of the arrangement count,
        ' into ValeurP.
        If n - p = 0 Or n - p = 1 Then
            ValeurP.Text = 1
        End If
        If n - p = 2 Then
            ValeurP.Text = 2
        End If
        If n - p = 3 Then
            ValeurP.Text = 6
        End If
        If n - p = 4 Then
            ValeurP.Text = 24
        End If
        If n - p = 5 Then
            ValeurP.Text = 120
        End If
        If n - p = 6 Then
            ValeurP.Text = 720
        End If
        If n - p = 7 Then
            ValeurP.Text = 5040
        End If
        If n - p = 8 Then
            ValeurP.Text = 40320
        End If
        If n - p = 9 Then
            ValeurP.Text = 362880
        End If
        If n - p = 10 Then
            ValeurP.Text = 3628800
        End If
        If n - p = 11 Then
            ValeurP.Text = 39916800
        End If
        If n - p = 12 Then
            ValeurP.Text = 479001600
        End If


        ' Rnd returns values in [0, 1), so Int(1 * Rnd()) is always 0 and the block below always
        ' runs.
        k = Int(1 * (Rnd() + 0))

        If (k = 0) Then

            pArrange1.Text = p
            nArrange1.Text = n

            ' Keeps the expected answer hidden in TamponOk until it is revealed; for example, p =
            ' 3 and i = 2 give n = 5, so the answer is 120 / 2 = 60.
            TamponOk.Text = Val(ValeurN.Text) / Val(ValeurP.Text)
        End If

    End Sub

    ''' <summary>
    ''' Reveals and grades exercise 1. It copies the hidden answer into view, rebuilds the
    ''' factorials, writes out the formula steps and marks the reply with a tick or a cross.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click

        ' Stopping the countdown here freezes the remaining time once the answer is revealed,
        ' unless exercise 2 is drawn and not yet answered and still needs the shared countdown.
        If Reponse1Ok.Text = Tampon1Ok.Text Then Timer1.Stop()
        reponseOk.Text = TamponOk.Text
        masque1.Visible = False


        ' n and p are read back from the draw shown, since another exercise may have redrawn the
        ' shared fields, so this rebuilds the same factorials and the formula matches the answer.
        Dim n As Integer = Val(nArrange1.Text)
        Dim p As Integer = Val(pArrange1.Text)
        If n = 0 Or n = 1 Then
            ValeurN.Text = 1
        End If
        If n = 2 Then
            ValeurN.Text = 2
        End If
        If n = 3 Then
            ValeurN.Text = 6
        End If
        If n = 4 Then
            ValeurN.Text = 24
        End If
        If n = 5 Then
            ValeurN.Text = 120
        End If
        If n = 6 Then
            ValeurN.Text = 720
        End If
        If n = 7 Then
            ValeurN.Text = 5040
        End If
        If n = 8 Then
            ValeurN.Text = 40320
        End If
        If n = 9 Then
            ValeurN.Text = 362880
        End If
        If n = 10 Then
            ValeurN.Text = 3628800
        End If
        If n = 11 Then
            ValeurN.Text = 39916800
        End If
        If n = 12 Then
            ValeurN.Text = 479001600
        End If


        If n - p = 0 Or n - p = 1 Then
            ValeurP.Text = 1
        End If
        If n - p = 2 Then
            ValeurP.Text = 2
        End If
        If n - p = 3 Then
            ValeurP.Text = 6
        End If
        If n - p = 4 Then
            ValeurP.Text = 24
        End If
        If n - p = 5 Then
            ValeurP.Text = 120
        End If
        If n - p = 6 Then
            ValeurP.Text = 720
        End If
        If n - p = 7 Then
            ValeurP.Text = 5040
        End If
        If n - p = 8 Then
            ValeurP.Text = 40320
        End If
        If n - p = 9 Then
            ValeurP.Text = 362880
        End If
        If n - p = 10 Then
            ValeurP.Text = 3628800
        End If
        If n - p = 11 Then
            ValeurP.Text = 39916800
        End If
        If n - p = 12 Then
            ValeurP.Text = 479001600
        End If

        ' k is the class field written by the most recent draw of either exercise, and that draw
        ' always leaves it at 0.
        If (k = 0) Then

            ' With n = 5 and p = 3, these labels read "5!", "(5 - 3)!", "5!" and "2!", and
            ' ReponseArrange below reads 60.
            Arrange1.Text = n & "!"
            Arrange2.Text = "(" & n & " - " & p & ")!"
            Arrange11.Text = n & "!"
            Arrange22.Text = n - p & "!"

            Timer2.Start()
            ReponseArrange.Text = Val(ValeurN.Text) / Val(ValeurP.Text)

        End If

        ' The check compares texts, not numbers, so the typed reply must match the stored text
        ' exactly: "60" passes, but "60.0" or " 60" fails.
        If reponse.Text = reponseOk.Text Then

            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime
        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Each tick converts every countdown label to a number, subtracts one and writes the result
    ''' back, so all four labels count down together.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1
        chrono2.Text -= 1
        Chrono3.Text -= 1
        Chrono4.Text -= 1


        ' On time-out, this lowers all three masks, shows the answers of both exercises, stops the
        ' shared timer and marks exercise 2 with a red cross.
        If Chrono.Text = 0 Or chrono2.Text = 0 Then
            masque1.Visible = False
            masque2.Visible = False

            masque3.Visible = False
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
            Timer1.Stop()
            reponseOk.Text = TamponOk.Text
            Reponse1Ok.Text = Tampon1Ok.Text

        End If
    End Sub

    ''' <summary>
    ''' Starts exercise 2 (combinations), with a 90-second countdown and the same draw scheme as
    ''' exercise 1, so n again lies in 0..10 and p never exceeds n.
    ''' </summary>
    Private Sub BtnOperation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click
        Reponse1.Text = ""
        masque2.Visible = True
        Reponse1Ok.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""
        appreciation2.Text = ""
        Timer1.Start()
        ' Chrono and chrono2 start at the same value here, and the tick ends the countdown on
        ' whichever reaches zero first.
        Chrono.Text = "90"
        chrono2.Text = "90"
        Chrono3.Text = "90"
        Chrono4.Text = "90"
        Randomize()
        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1

        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1

        i = Int(5 * (Rnd() + 0))
        p = Int(7 * (Rnd() + 0))
        n = p + i

        ' Three factorial tables follow: n! goes into ValeurNC, p! into ValeurPC and (n-p)! into
        ' ValeurNPC, the three factors of the combination formula.
        If n = 0 Or n = 1 Then
            ValeurNC.Text = 1
        End If
        If n = 2 Then
            ValeurNC.Text = 2
        End If
        If n = 3 Then
            ValeurNC.Text = 6
        End If
        If n = 4 Then
            ValeurNC.Text = 24
        End If
        If n = 5 Then
            ValeurNC.Text = 120
        End If
        If n = 6 Then
            ValeurNC.Text = 720
        End If
        If n = 7 Then
            ValeurNC.Text = 5040
        End If
        If n = 8 Then
            ValeurNC.Text = 40320
        End If
        If n = 9 Then
            ValeurNC.Text = 362880
        End If
        If n = 10 Then
            ValeurNC.Text = 3628800
        End If
        If n = 11 Then
            ValeurNC.Text = 39916800
        End If
        If n = 12 Then
            ValeurNC.Text = 479001600
        End If

        If p = 0 Or p = 1 Then
            ValeurPC.Text = 1
        End If
        If p = 2 Then
            ValeurPC.Text = 2
        End If
        If p = 3 Then
            ValeurPC.Text = 6
        End If
        If p = 4 Then
            ValeurPC.Text = 24
        End If
        If p = 5 Then
            ValeurPC.Text = 120
        End If
        If p = 6 Then
            ValeurPC.Text = 720
        End If
        If p = 7 Then
            ValeurPC.Text = 5040
        End If
        If p = 8 Then
            ValeurPC.Text = 40320
        End If
        If p = 9 Then
            ValeurPC.Text = 362880
        End If
        If p = 10 Then
            ValeurPC.Text = 3628800
        End If
        If p = 11 Then
            ValeurPC.Text = 39916800
        End If
        If p = 12 Then
            ValeurPC.Text = 479001600
        End If

        If n - p = 0 Or n - p = 1 Then
            ValeurNPC.Text = 1
        End If
        If n - p = 2 Then
            ValeurNPC.Text = 2
        End If
        If n - p = 3 Then
            ValeurNPC.Text = 6
        End If
        If n - p = 4 Then
            ValeurNPC.Text = 24
        End If
        If n - p = 5 Then
            ValeurNPC.Text = 120
        End If
        If n - p = 6 Then
            ValeurNPC.Text = 720
        End If
        If n - p = 7 Then
            ValeurNPC.Text = 5040
        End If
        If n - p = 8 Then
            ValeurNPC.Text = 40320
        End If
        If n - p = 9 Then
            ValeurNPC.Text = 362880
        End If
        If n - p = 10 Then
            ValeurNPC.Text = 3628800
        End If
        If n - p = 11 Then
            ValeurNPC.Text = 39916800
        End If
        If n - p = 12 Then
            ValeurNPC.Text = 479001600
        End If

        ' As in exercise 1, Int(1 * Rnd()) is always 0, so the buffer below is always filled.
        k = Int(1 * (Rnd() + 0))

        If (k = 0) Then

            pCombinaison1.Text = p
            nCombinaison1.Text = n

            ' The expected answer is n!/((n-p)! * p!); for example, n = 5 and p = 2 give 120 / (6
            ' * 2) = 10. The multiplication converts ValeurPC.Text to a number implicitly.
            Tampon1Ok.Text = Val(ValeurNC.Text) / (Val(ValeurNPC.Text) * ValeurPC.Text)
        End If
    End Sub
End Class
