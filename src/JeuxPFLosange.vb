''' <summary>
''' A timed rhombus exercise: each round draws a random side and two diagonals, the child types the
''' perimeter and the area, and the answer button shows the worked solution and grades both entries.
''' Load and BtnOperation_Click run the same reset, so each new round restarts Chrono at 120 and
''' clears the previous result. Gd2, Pd2 and cote2 keep the bare numbers that BtnReponse_Click
''' computes from, while Gd, Pd and Cote show them with the unit. Timer1_Tick counts Chrono down and
''' ends the round as a miss at zero.
''' </summary>
Public Class JeuxPFLosange
    Private Sub JeuxPFLosange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Timer1.Start()
        Chrono.Text = "120"
        Randomize()
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        ' Rnd returns a value in [0, 1), so y and x fall in 0..24 and z in 25..74; with y and x at
        ' most 24, the diagonal z - y and the side z - x are never below 1.
        y = Int(25 * (Rnd() + 0))
        x = Int(25 * (Rnd() + 0))
        z = Int(50 * (Rnd() + 0)) + 25 'on a la longueur de la cote
        ' Pd and Gd sit y below and above z, so Gd is never shorter than Pd; z 50, y 10, x 15
        ' gives Pd 40m, Gd 60m and side 35m.
        Pd.Text = (z - y).ToString + "m"
        Gd.Text = (z + y).ToString + "m"
        Cote.Text = (z - x).ToString + "m"
        ' The unit-free copies are what BtnReponse_Click converts to numbers; the labels with "m"
        ' are for display only.
        Gd2.Text = CStr(z + y)
        Pd2.Text = CStr(z - y)
        cote2.Text = CStr(z - x)
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        ' Clearing the solution labels and both answer boxes keeps the previous round's text from
        ' being shown or graded.
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Dim x As Double
        Dim y As Integer
        ' cote2.Text is converted implicitly to a number; with side 35, Gd 60 and Pd 40 the
        ' expected strings built below are "140m" and "1200m²".
        y = (cote2.Text * 4)
        ' x is a Double because the diagonal product can be odd: Gd 51 and Pd 29 give 1479 / 2 =
        ' 739.5, which ToString writes with the current culture's decimal separator, and the typed
        ' answer must match that text.
        x = (Int(Gd2.Text) * Int(Pd2.Text)) / 2
        Tampon1Ok.Text = y.ToString + "m"
        Tampon2Ok.Text = x.ToString + "m²"
        ReponseOk.Text = "P = (" + (Int(cote2.Text)).ToString + "m) x 4 = " + y.ToString + "m"
        Reponse2Ok.Text = "A = (" + (Int(Gd2.Text)).ToString + "m x " + (Int(Pd2.Text)).ToString + "m) / 2 = " + x.ToString + "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        masquer1.Visible = False
        Masquer2.Visible = False
        If Chrono.Text = 0 Then Exit Sub


        ' Answers are compared as exact text, unit included, so with C 35, Gd 50, Pd 30 the child
        ' must type "140m" and "750m²"; "140" alone counts as wrong.
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False


        End If

        ' The four conditions cover each right/wrong pair exactly once, so one block runs per
        ' click; each stops the timer and locks both answer boxes.
        If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False


        End If

        ' Perimeter right but area wrong shows RaterSurface; the next block is the mirror case,
        ' showing RaterPerimetre.
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            RaterSurface.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
        End If

        If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            RaterPerimetre.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Same reset as the Load handler, so a change to a round's setup must be made in both.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Timer1.Start()
        Chrono.Text = "120"
        Randomize()
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        y = Int(25 * (Rnd() + 0))
        x = Int(25 * (Rnd() + 0))
        z = Int(50 * (Rnd() + 0)) + 25 'on a la longueur de la cote
        Pd.Text = (z - y).ToString + "m"
        Gd.Text = (z + y).ToString + "m"
        Cote.Text = (z - x).ToString + "m"
        Gd2.Text = CStr(z + y)
        Pd2.Text = CStr(z - y)
        cote2.Text = CStr(z - x)
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text holds the remaining count as text and is converted implicitly for the
        ' subtraction and for the zero test.
        Chrono.Text -= 1
        ' At zero the round ends as a miss: ImageRater and TempsFini are shown and both answer
        ' boxes are locked.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

        End If

    End Sub
End Class
