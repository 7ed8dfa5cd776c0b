''' <summary>
''' Runs a timed number puzzle on a 3x3 grid of buttons, Button1 to Button9 read row by row, whose
''' solved layout is an addition table. In that layout each of the first two rows ends with the sum
''' of its first two cells, and the third row holds the column sums with Button9 blank. BtnCommencer
''' draws four digits into shared fields, deals the eight values onto the buttons in one of eleven
''' fixed arrangements, enables the grid and starts Timer1. Each button click hands the clicked
''' button and its grid neighbours to cblev1. Each Timer1 tick counts Chrono down and compares the
''' buttons with the solved layout through GrilleResolue, ending the round as a loss at zero or a
''' win when solved.
''' </summary>
Public Class PAPuzzelAdditions

    Dim IP1, IP2, IP3, IP4, _
        IP5, IP6, IP7, IP8 As Point

    ''' <summary>
    ''' i selects the starting arrangement. N1, N2, N4 and N5 are the drawn digits, and N3, N6, N7
    ''' and N8 are their row and column sums. They stay set after BtnCommencer, so the timer tests
    ''' against and reveals the same solution that was dealt.
    ''' </summary>
    Dim i, N1, N2, N3, N4, N5, N6, N7, N8 As Integer

    Private Sub PAPuzzelAdditions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        IP1.X = 6 : IP1.Y = 6
        IP2.X = 102 : IP2.Y = 6
        IP3.X = 198 : IP3.Y = 6

        ' Until BtnCommencer runs, the countdown and both result displays are hidden and no grid
        ' button can be clicked.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False

    End Sub

    ''' <summary>
    ''' Button1 is the top-left corner, so its only neighbours are Button2 to the right and Button4
    ''' below. Every handler follows this pattern, pairing its button with those directly left,
    ''' right, above and below it in the row-major 3x3 grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Call cblev1(Button1, Button2)
        Call cblev1(Button1, Button4)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Call cblev1(Button2, Button1)
        Call cblev1(Button2, Button3)
        Call cblev1(Button2, Button5)

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Call cblev1(Button3, Button2)
        Call cblev1(Button3, Button6)

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Call cblev1(Button4, Button1)
        Call cblev1(Button4, Button5)
        Call cblev1(Button4, Button7)

    End Sub

    ''' <summary>
    ''' The centre cell is the only one with four neighbours.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Call cblev1(Button5, Button2)
        Call cblev1(Button5, Button4)
        Call cblev1(Button5, Button6)
        Call cblev1(Button5, Button8)

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Call cblev1(Button6, Button3)
        Call cblev1(Button6, Button5)
        Call cblev1(Button6, Button9)

    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Call cblev1(Button7, Button4)
        Call cblev1(Button7, Button8)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Call cblev1(Button8, Button5)
        Call cblev1(Button8, Button7)
        Call cblev1(Button8, Button9)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Call cblev1(Button9, Button6)
        Call cblev1(Button9, Button8)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text holds the countdown as text, and the subtraction and the comparison with 0
        ' convert it to a number and back. Starting from 600, the 600th tick brings it to 0.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False

            ' On time-out the solution is revealed. With N1=2, N2=3, N4=4 and N5=1, the rows read
            ' 2 3 5, then 4 1 5, then 6 4 and a blank.
            Button1.Text = N1
            Button2.Text = N2
            Button3.Text = N1 + N2
            Button4.Text = N4
            Button5.Text = N5
            Button6.Text = N4 + N5
            Button7.Text = N1 + N4
            Button8.Text = N2 + N5
            Button9.Text = ""

        End If


        ' The solved state is checked only here, so a finished grid is reported at the next tick
        ' rather than on the click. The Chrono.Text > 0 test means a grid solved on the tick that
        ' reaches zero counts as a loss, because the block above has already run.
        If Chrono.Text > 0 And GrilleResolue() Then
            Timer1.Stop()
            ImageRater.Visible = False
            TempsFini.Visible = False
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
        End If
    End Sub

    Private Sub BtnCommencer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCommencer.Click


        ' Clicking again mid-round resets the countdown to 600 and deals a new puzzle over the
        ' current one.
        Timer1.Start()
        Chrono.Text = 600
        Chrono.Visible = True
        ImageRater.Visible = False
        TempsFini.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True

        ' Randomize seeds Rnd once per round, before the loop, so each redraw continues the same
        ' sequence.
        Randomize()
        ' Draw again while the starting grid already matches the solved grid.
        Do

        '-----les Numeros à utiliser pour la génération aléatoire
        i = Int((11 * Rnd) + 0)
        ' Int(10 * Rnd) gives 0 to 9, so each sum lies between 0 and 18. Likewise, i above ranges
        ' from 0 to 10, one value per branch below.
        N1 = Int((10 * Rnd) + 0)
        N2 = Int((10 * Rnd) + 0)
        N4 = Int((10 * Rnd) + 0)
        N5 = Int((10 * Rnd) + 0)
        N3 = N1 + N2
        N6 = N4 + N5
        N7 = N1 + N4
        N8 = N2 + N5
      
        ' Each branch is a fixed arrangement of the eight values, and Button9 is always left
        ' empty.
        If i = 0 Then
            ' Branch 0 deals the values in reverse, from N8 down to N1.
            Button1.Text = N8
            Button2.Text = N7
            Button3.Text = N6
            Button4.Text = N5
            Button5.Text = N4
            Button6.Text = N3
            Button7.Text = N2
            Button8.Text = N1
            Button9.Text = ""
        End If

        If i = 1 Then
            Button1.Text = N7
            Button2.Text = N6
            Button3.Text = N5
            Button4.Text = N4
            Button5.Text = N3
            Button6.Text = N2
            Button7.Text = N1
            Button8.Text = N8
            Button9.Text = ""
        End If
        If i = 2 Then
            Button1.Text = N6
            Button2.Text = N5
            Button3.Text = N4
            Button4.Text = N3
            Button5.Text = N2
            Button6.Text = N1
            Button7.Text = N8
            Button8.Text = N7
            Button9.Text = ""
        End If
        If i = 3 Then
            Button1.Text = N5
            Button2.Text = N4
            Button3.Text = N3
            Button4.Text = N2
            Button5.Text = N1
            Button6.Text = N6
            Button7.Text = N7
            Button8.Text = N8
            Button9.Text = ""
        End If
        If i = 4 Then
            Button1.Text = N4
            Button2.Text = N3
            Button3.Text = N2
            Button4.Text = N1
            Button5.Text = N8
            Button6.Text = N7
            Button7.Text = N6
            Button8.Text = N5
            Button9.Text = ""
        End If
        If i = 5 Then
            Button1.Text = N3
            Button2.Text = N2
            Button3.Text = N1
            Button4.Text = N8
            Button5.Text = N7
            Button6.Text = N6
            Button7.Text = N5
            Button8.Text = N4
            Button9.Text = ""
        End If
        If i = 6 Then
            Button1.Text = N2
            Button2.Text = N1
            Button3.Text = N8
            Button4.Text = N6
            Button5.Text = N5
            Button6.Text = N4
            Button7.Text = N3
            Button8.Text = N7
            Button9.Text = ""
        End If
        If i = 7 Then
            Button1.Text = N1
            Button2.Text = N7
            Button3.Text = N8
            Button4.Text = N6
            Button5.Text = N5
            Button6.Text = N4
            Button7.Text = N3
            Button8.Text = N2
            Button9.Text = ""
        End If
        ' Branch 8 leaves Button1 to Button5 in solved position and reverses the values of Button6
        ' to Button8. With N1=2, N2=3, N4=4 and N5=1, Button6 shows N8=4 where the solution needs
        ' 5, so the loop ends. If all four digits are 0, every value is 0, every branch matches
        ' the solution, and the loop draws again.
        If i = 8 Then
            Button1.Text = N1
            Button2.Text = N2
            Button3.Text = N3
            Button4.Text = N4
            Button5.Text = N5
            Button6.Text = N8
            Button7.Text = N7
            Button8.Text = N6
            Button9.Text = ""
        End If
        If i = 9 Then
            Button1.Text = N1
            Button2.Text = N2
            Button3.Text = N3
            Button4.Text = N6
            Button5.Text = N5
            Button6.Text = N4
            Button7.Text = N7
            Button8.Text = N8
            Button9.Text = ""
        End If
        If i = 10 Then
            Button1.Text = N3
            Button2.Text = N2
            Button3.Text = N1
            Button4.Text = N4
            Button5.Text = N5
            Button6.Text = N6
            Button7.Text = N7
            Button8.Text = N8
            Button9.Text = ""

        End If
        Loop While GrilleResolue()

    End Sub

    ''' <summary>
    ''' True when Button1 to Button8 show the solved grid, compared by text. Button9 needs no test:
    ''' swaps only permute the texts, so once the other eight match it holds the blank.
    ''' </summary>
    Private Function GrilleResolue() As Boolean
        ' And does not short-circuit, so all eight comparisons run on every call. The sums are
        ' recomputed here and give the same values as N3, N6, N7 and N8.
        Return Button1.Text = N1.ToString And Button2.Text = N2.ToString And Button3.Text = (N1 + N2).ToString And Button4.Text = N4.ToString And Button5.Text = N5.ToString And Button6.Text = (N4 + N5).ToString And Button7.Text = (N1 + N4).ToString And Button8.Text = (N2 + N5).ToString
    End Function
End Class
