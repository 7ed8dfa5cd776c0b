' Runs two timed counting drills: one asks for the number of arrangements n!/(n−p)!, the other for
' combinations n!/(p!(n−p)!). Each start button restarts the shared 180-second countdown, draws p
' and n, fills hidden labels with factorials from a fixed table and stores the expected answer in
' a buffer label. Grading the first drill copies its buffer into the visible answer, shows the
' formula breakdown and marks a tick or cross. When time runs out, the timer reveals both buffers.
' The values n, p and k are class fields shared by both drills, so the latest draw overwrites the
' earlier one.
Partial Public Class FC2Denombrement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the four grade labels so no tick or cross shows before a drill starts.
    ''' </summary>
    Private Sub FC2Denombrement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        appreciation.Text = ""
        appreciation2.Text = ""
        appreciation3.Text = ""
        appreciation4.Text = ""


    End Sub

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""
        ' masque1 is hidden again only by grading or by the countdown reaching zero.
        masque1.Visible = True
        Timer1.Start()
        ' All four countdown labels restart because Timer1 is shared, so starting this drill also
        ' resets the other drill's countdown.
        Chrono.Text = "180"
        chrono2.Text = "180"
        Chrono3.Text = "180"
        Chrono4.Text = "180"

        Randomize()
        a = Int(10 * Rnd()) + 1
        b = Int(10 * Rnd()) + 1
        c = Int(10 * Rnd()) + 1
        d = Int(10 * Rnd()) + 1

        a1 = Int(10 * Rnd()) + 1
        b1 = Int(10 * Rnd()) + 1
        c1 = Int(10 * Rnd()) + 1
        d1 = Int(10 * Rnd()) + 1

        ' i is 0 to 4 and p is 0 to 6, so n = p + i stays within 0 to 10 and n − p equals i. Only
        ' table rows up to 10! are reached, and 3628800 fits in an Integer.
        i = Int(5 * Rnd())
        p = Int(7 * Rnd())
        n = p + i

        ' Table lookup of n!, where 0! and 1! both give 1. For p = 3 and i = 2, n = 5 and ValeurN
        ' becomes 120.
        If n = 0 Or n = 1 Then ValeurN.Text = 1
        If n = 2 Then ValeurN.Text = 2
        If n = 3 Then ValeurN.Text = 6
        If n = 4 Then ValeurN.Text = 24
        If n = 5 Then ValeurN.Text = 120
        If n = 6 Then ValeurN.Text = 720
        If n = 7 Then ValeurN.Text = 5040
        If n = 8 Then ValeurN.Text = 40320
        If n = 9 Then ValeurN.Text = 362880
        If n = 10 Then ValeurN.Text = 3628800
        If n = 11 Then ValeurN.Text = 39916800
        If n = 12 Then ValeurN.Text = 479001600


        ' Since n − p is i, this stores i!, the divisor for arrangements; in the example it is 2!
        ' = 2.
        If n - p = 0 Or n - p = 1 Then ValeurP.Text = 1
        If n - p = 2 Then ValeurP.Text = 2
        If n - p = 3 Then ValeurP.Text = 6
        If n - p = 4 Then ValeurP.Text = 24
        If n - p = 5 Then ValeurP.Text = 120
        If n - p = 6 Then ValeurP.Text = 720
        If n - p = 7 Then ValeurP.Text = 5040
        If n - p = 8 Then ValeurP.Text = 40320
        If n - p = 9 Then ValeurP.Text = 362880
        If n - p = 10 Then ValeurP.Text = 3628800
        If n - p = 11 Then ValeurP.Text = 39916800
        If n - p = 12 Then ValeurP.Text = 479001600

        ' Rnd() is below 1, so Int(1 * Rnd()) is always 0 and the block below always runs.
        k = Int(1 * Rnd())
        If k = 0 Then
            pArrange1.Text = p
            nArrange1.Text = n
            ' Expected answer n!/(n−p)!, kept in TamponOk until grading or a timeout copies it
            ' out; in the example 120 / 2 = 60.
            TamponOk.Text = Val(ValeurN.Text) / Val(ValeurP.Text)

        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' The timer stops first so a tick cannot reveal the answer or mark a cross after this
        ' grading, unless exercise 2 is drawn and not yet answered (its expected answer is not
        ' shown yet) and still needs the shared countdown.
        If Reponse1Ok.Text = Tampon1Ok.Text Then Timer1.Stop()
        ' Reveals the stored answer first, so the comparison below checks against the value fixed
        ' at draw time.
        reponseOk.Text = TamponOk.Text
        masque1.Visible = False


        ' This recomputes the same factorials as the draw, using the n and p shown at draw time,
        ' because exercise 2 may have redrawn the shared fields since then.
        Dim n As Integer = Val(nArrange1.Text)
        Dim p As Integer = Val(pArrange1.Text)
        If n = 0 Or n = 1 Then ValeurN.Text = 1
        If n = 2 Then ValeurN.Text = 2
        If n = 3 Then ValeurN.Text = 6
        If n = 4 Then ValeurN.Text = 24
        If n = 5 Then ValeurN.Text = 120
        If n = 6 Then ValeurN.Text = 720
        If n = 7 Then ValeurN.Text = 5040
        If n = 8 Then ValeurN.Text = 40320
        If n = 9 Then ValeurN.Text = 362880
        If n = 10 Then ValeurN.Text = 3628800
        If n = 11 Then ValeurN.Text = 39916800
        If n = 12 Then ValeurN.Text = 479001600


        If n - p = 0 Or n - p = 1 Then ValeurP.Text = 1
        If n - p = 2 Then ValeurP.Text = 2
        If n - p = 3 Then ValeurP.Text = 6
        If n - p = 4 Then ValeurP.Text = 24
        If n - p = 5 Then ValeurP.Text = 120
        If n - p = 6 Then ValeurP.Text = 720
        If n - p = 7 Then ValeurP.Text = 5040
        If n - p = 8 Then ValeurP.Text = 40320
        If n - p = 9 Then ValeurP.Text = 362880
        If n - p = 10 Then ValeurP.Text = 3628800
        If n - p = 11 Then ValeurP.Text = 39916800
        If n - p = 12 Then ValeurP.Text = 479001600

        ' k is the field set by the latest draw from either button; it is always 0, so the
        ' breakdown is always shown.
        If k = 0 Then
            ' Shows the formula both as (n − p)! and with the difference worked out, e.g. 5!, (5 -
            ' 3)! and 2!.
            Arrange1.Text = (n) & "!"
            Arrange2.Text = "(" & n & " - " & p & ")" & "!"
            Arrange11.Text = (n) & "!"
            Arrange22.Text = (n - p) & "!"
            Timer2.Start()
            ReponseArrange.Text = Val(ValeurN.Text) / Val(ValeurP.Text)

        End If

        ' Compares raw text, so an entry such as "60.0" counts as wrong against "60".
        If reponse.Text = reponseOk.Text Then
            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime

        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each label's text is implicitly converted to a number, decremented and written back.
        Chrono.Text -= 1
        chrono2.Text -= 1
        Chrono3.Text -= 1
        Chrono4.Text -= 1
        ' Only the first two labels are tested; all four are always reset together, so they reach
        ' zero on the same tick.
        If Chrono.Text = 0 Or chrono2.Text = 0 Then
            masque1.Visible = False
            masque2.Visible = False
            masque3.Visible = False
            ' A timeout marks a cross on appreciation2 whichever drill was running, then reveals
            ' both expected answers.
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
            Timer1.Stop()

            reponseOk.Text = TamponOk.Text
            Reponse1Ok.Text = Tampon1Ok.Text
        End If
    End Sub

    ''' <summary>
    ''' Starts the combinations drill. It shares Timer1 and the n, p and k fields with the
    ''' arrangement drill.
    ''' </summary>
    Private Sub BtnOperation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click

        Reponse1.Text = ""
        masque2.Visible = True
        Reponse1Ok.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""

        appreciation2.Text = ""
        Timer1.Start()
        Chrono.Text = "180"
        chrono2.Text = "180"
        Chrono3.Text = "180"
        Chrono4.Text = "180"

        Randomize()
        a = Int(10 * Rnd()) + 1
        b = Int(10 * Rnd()) + 1
        c = Int(10 * Rnd()) + 1
        d = Int(10 * Rnd()) + 1

        a1 = Int(10 * Rnd()) + 1
        b1 = Int(10 * Rnd()) + 1
        c1 = Int(10 * Rnd()) + 1
        d1 = Int(10 * Rnd()) + 1

        i = Int(5 * Rnd())
        p = Int(7 * Rnd())
        n = p + i

        ' Three factorials are stored: n! in ValeurNC, p! in ValeurPC and (n−p)! in ValeurNPC.
        If n = 0 Or n = 1 Then ValeurNC.Text = 1
        If n = 2 Then ValeurNC.Text = 2
        If n = 3 Then ValeurNC.Text = 6
        If n = 4 Then ValeurNC.Text = 24
        If n = 5 Then ValeurNC.Text = 120
        If n = 6 Then ValeurNC.Text = 720
        If n = 7 Then ValeurNC.Text = 5040
        If n = 8 Then ValeurNC.Text = 40320
        If n = 9 Then ValeurNC.Text = 362880
        If n = 10 Then ValeurNC.Text = 3628800
        If n = 11 Then ValeurNC.Text = 39916800
        If n = 12 Then ValeurNC.Text = 479001600


        If p = 0 Or p = 1 Then ValeurPC.Text = 1
        If p = 2 Then ValeurPC.Text = 2
        If p = 3 Then ValeurPC.Text = 6
        If p = 4 Then ValeurPC.Text = 24
        If p = 5 Then ValeurPC.Text = 120
        If p = 6 Then ValeurPC.Text = 720
        If p = 7 Then ValeurPC.Text = 5040
        If p = 8 Then ValeurPC.Text = 40320
        If p = 9 Then ValeurPC.Text = 362880
        If p = 10 Then ValeurPC.Text = 3628800
        If p = 11 Then ValeurPC.Text = 39916800
        If p = 12 Then ValeurPC.Text = 479001600

        If n - p = 0 Or n - p = 1 Then ValeurNPC.Text = 1
        If n - p = 2 Then ValeurNPC.Text = 2
        If n - p = 3 Then ValeurNPC.Text = 6
        If n - p = 4 Then ValeurNPC.Text = 24
        If n - p = 5 Then ValeurNPC.Text = 120
        If n - p = 6 Then ValeurNPC.Text = 720
        If n - p = 7 Then ValeurNPC.Text = 5040
        If n - p = 8 Then ValeurNPC.Text = 40320
        If n - p = 9 Then ValeurNPC.Text = 362880
        If n - p = 10 Then ValeurNPC.Text = 3628800
        If n - p = 11 Then ValeurNPC.Text = 39916800
        If n - p = 12 Then ValeurNPC.Text = 479001600

        k = Int(1 * Rnd())
        If k = 0 Then
            pCombinaison1.Text = p
            nCombinaison1.Text = n
            ' Expected answer n!/((n−p)!·p!); for p = 2 and n = 5 this is 120 / (6 × 2) = 10.
            ' ValeurPC.Text enters the product through implicit conversion rather than Val.
            Tampon1Ok.Text = Val(ValeurNC.Text) / (Val(ValeurNPC.Text) * ValeurPC.Text)



        End If

    End Sub


End Class
