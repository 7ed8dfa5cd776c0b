' Counts the Chrono label down one step per tick and tracks elapsed time; when it reaches zero it
' stops the timer, shows the time-up visuals and disables P1 to P3.
Partial Public Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text holds a number as text, which VB converts implicitly on each decrement.
        Chrono.Text -= 1
        ' Elapsed seconds: with TempsCompo 30 and Chrono at 25, TempsMis is 5.
        TempsMis = TempsCompo - (Chrono.Text)

        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            P1.Enabled = False
            P2.Enabled = False
            P3.Enabled = False
        End If
        ' For course choices 7 and 8, after the first block has already run, also reports the
        ' score and time, and disables BtnOperation and BtnReponse.
        If (ChoixCours.SelectedIndex = 7 Or ChoixCours.SelectedIndex = 8) And (Chrono.Text) = 0 Then
            Timer1.Stop()
            MsgBox("Tu as " & score.ToString & " point(s)/" & PointTotal.ToString & " en " & TempsMis.ToString & "s")
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            P1.Enabled = False
            P2.Enabled = False
            P3.Enabled = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
        End If
    End Sub

End Class
