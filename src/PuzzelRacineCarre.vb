''' <summary>
''' A timed puzzle on a 3x3 grid of buttons. Load keeps the grid disabled until a round starts.
''' BtnCommencer_Click draws two digits, builds eight values from them, and deals them onto Button1
''' to Button8 in one of eleven fixed orders, leaving Button9 blank; it then starts Timer1 with
''' Chrono at 600. Each button click passes the clicked button and each of its row-major grid
''' neighbours to cblev1. Timer1_Tick counts Chrono down and calls GrilleResolue on every tick; the
''' round ends at zero, when the solved grid is revealed, or on a match, when the success image
''' shows. N1 to N8 are shared by the deal, the reveal and the check, so they must stay unchanged
''' for the whole round.
''' </summary>
Public Class PuzzelRacineCarre
    Dim m, n, o, p, q, r, s, t As Point
    ''' <summary>
    ''' Index from 0 to 10 of the deal order chosen for the current round.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Values of the current round, set in BtnCommencer_Click. The reveal and GrilleResolue
    ''' recompute the products from N1, N2, N4 and N5 instead of reading N3 and N6 to N8.
    ''' </summary>
    Dim N1, N2, N3, N4, N5, N6, N7, N8 As Integer
    Private Sub PuzzelRacineCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        m.X = 6
        m.Y = 6
        n.X = 102
        n.Y = 6
        o.X = 198
        o.Y = 6
        ' Result images, texts and the countdown label stay hidden until a round starts or ends.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False

        ' The grid is disabled so no cell can be clicked before BtnCommencer_Click deals values
        ' and enables it.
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
    ''' Buttons are numbered row by row, so Button1 is the top-left cell and its only neighbours are
    ''' Button2 to the right and Button4 below. Every handler follows this pattern with two, three
    ''' or four neighbours, and diagonals are never passed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cblev1(Button1, Button2)
        cblev1(Button1, Button4)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cblev1(Button2, Button1)
        cblev1(Button2, Button3)
        cblev1(Button2, Button5)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cblev1(Button3, Button2)
        cblev1(Button3, Button6)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cblev1(Button4, Button1)
        cblev1(Button4, Button5)
        cblev1(Button4, Button7)
    End Sub

    ''' <summary>
    ''' Button5 is the centre cell, the only one with four neighbours.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cblev1(Button5, Button2)
        cblev1(Button5, Button4)
        cblev1(Button5, Button6)
        cblev1(Button5, Button8)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        cblev1(Button6, Button3)
        cblev1(Button6, Button5)
        cblev1(Button6, Button9)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        cblev1(Button7, Button4)
        cblev1(Button7, Button8)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        cblev1(Button8, Button5)
        cblev1(Button8, Button7)
        cblev1(Button8, Button9)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        cblev1(Button9, Button6)
        cblev1(Button9, Button8)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text holds the remaining count; this subtraction and the comparisons below rely
        ' on Visual Basic converting between string and number implicitly.
        Chrono.Text -= 1


        ' Time is up: the grid is frozen, and the solved arrangement is written over whatever the
        ' player had left, so the answer is shown.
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

            ' This is the layout GrilleResolue checks. With N1 = 3 and N4 = 5 the rows read 3, 3,
            ' 9 / 5, 5, 25 / 15, 15, blank.
            Button1.Text = N1
            Button2.Text = N2
            Button3.Text = N1 * N2
            Button4.Text = N4
            Button5.Text = N5
            Button6.Text = N4 * N5
            Button7.Text = N1 * N4
            Button8.Text = N2 * N5
            Button9.Text = ""

            ' BtnCommencer reappears, now labelled "Rejouer", so a new round can be started.
            BtnCommencer.Visible = True
        End If

        ' The win check runs on every tick, so a finished grid is noticed at the next tick after
        ' the last move, not in the click handler. The Chrono.Text > 0 test stops this branch from
        ' firing in the same tick as the time-out branch, whose reveal has just made the grid
        ' match.
        If Chrono.Text > 0 And BtnCommencer.Text = "Rejouer" And GrilleResolue() Then
            Timer1.Stop()
            ImageRater.Visible = False
            TempsFini.Visible = False
            BtnCommencer.Visible = True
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
        Timer1.Start()
        ' The countdown restarts at 600 ticks for every round.
        Chrono.Text = 600
        Chrono.Visible = True
        ImageRater.Visible = False
        TempsFini.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False


        ' Timer1_Tick also requires this label before it accepts a win.
        BtnCommencer.Text = "Rejouer"

        BtnCommencer.Visible = False

        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True

        ' Randomize seeds Rnd from the system timer, so each round gets a different draw.
        Randomize()
        ' Draw again while the starting grid already matches the solved grid.
        Do
        ' Rnd returns a value in [0, 1), so Int(11 * Rnd()) gives 0 to 10 and picks one of the
        ' eleven deal orders below.
        i = Int((11 * Rnd()) + 0)

        ' N1 and N4 are digits from 0 to 9.
        N1 = Int((10 * Rnd()) + 0)
        N2 = Int((10 * Rnd()) + 0)
        N4 = Int((10 * Rnd()) + 0)
        ' After these copies, N3 and N6 are the squares of N1 and N4, and N7 equals N8. For N1 = 3
        ' and N4 = 5 the values are 3, 3, 9, 5, 5, 25, 15, 15.
        N2 = N1
        N5 = N4
        N3 = N1 * N2
        N6 = N4 * N5
        N7 = N1 * N4
        N8 = N2 * N5

        ' Each branch deals the eight values in a different fixed order and leaves Button9 blank.
        ' Exactly one branch runs, because i holds a single value.
        If i = 0 Then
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
        ' This order differs from the solved grid only by swapping Button6 and Button8. When N1
        ' equals N4, N6 equals N8, so the deal is already solved and the loop draws again.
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
        ' This order only swaps Button1 and Button3. When N1 is 1, N3 is also 1, so the deal
        ' equals the solved grid and the loop draws again.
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
        ' Builds each expected string with ToString and compares it with the button text; And
        ' evaluates all eight comparisons. Example: N1 = 2 and N4 = 4 expect "2", "2", "4", "4",
        ' "4", "16", "8", "8".
        Return Button1.Text = N1.ToString And Button2.Text = N2.ToString And Button3.Text = (N1 * N2).ToString And Button4.Text = N4.ToString And Button5.Text = N5.ToString And Button6.Text = (N4 * N5).ToString And Button7.Text = (N1 * N4).ToString And Button8.Text = (N2 * N5).ToString
    End Function
End Class
