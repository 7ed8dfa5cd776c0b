' Counts the quiz clock down by one second per timer tick and tracks the elapsed time. At zero it
' stops the timer, shows the time-up images and locks the answer buttons.
Partial Public Class FAutoEcole
    Inherits System.Windows.Forms.Form


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' Elapsed seconds: with TempsCompo at 60 and Chrono now at 45, TempsMis is 15.
        TempsMis = TempsCompo - Chrono.Text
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
        ' Choices 7 and 8 also report the score and lock the operation and answer buttons once
        ' time runs out.
        If (ChoixCours.SelectedIndex = 7 Or ChoixCours.SelectedIndex = 8) And Chrono.Text = 0 Then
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
