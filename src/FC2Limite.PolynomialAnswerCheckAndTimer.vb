' Shows the worked answer for a polynomial limit question and grades the user's reply, under a
' countdown. The answer button stops Timer1, copies the expected answer from TamponOk into
' reponseOk, writes the computation for case k into Limite2 and grades reponse. Each tick lowers
' three countdown labels. At zero, the tick marks appreciation2 wrong and reveals the buffered
' answers.
Partial Public Class FC2Limite
    Inherits System.Windows.Forms.Form

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        reponseOk.Text = TamponOk.Text
        masque1.Visible = False

        ' Cases 0 to 3 evaluate f at p; for example, k = 1, a = 2, b = 3, c = 1, p = 2 gives "f(x)
        ' = 2 x 4 + 3 x 2 + 1 = 15". Cases 4 to 21 show the dominant term and an infinite limit.
        ' Any other k leaves Limite2 unchanged.
        If k = 0 Then Limite2.Text = "f(x) = " & a & " x " & p & " = " & a * p
        If k = 1 Then Limite2.Text = "f(x) = " & a & " x " & p * p & " + " & b & " x " & p & " + " & c & " = " & a * p * p + b * p + c
        If k = 2 Then Limite2.Text = "f(x) = " & a & " x " & p * p & " - " & b & " x " & p & " = " & a * p * p - b * p
        If k = 3 Then Limite2.Text = "f(x) = " & -a & " x " & p * p & " + " & b & " x " & p & " = " & -a * p * p + b * p
        If k = 4 Then Limite2.Text = "f(x) = " & a & " x  = +oo"
        If k = 5 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 6 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 7 Then Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        If k = 8 Then Limite2.Text = "f(x) = " & -a & "x  = -oo"
        If k = 9 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 10 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 11 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 12 Then Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        If k = 13 Then Limite2.Text = "f(x) = " & a & " x  = -oo"
        If k = 14 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 15 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 16 Then Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        If k = 17 Then Limite2.Text = "f(x) = " & -a & "x  = +oo"
        If k = 18 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 19 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"
        If k = 20 Then Limite2.Text = "f(x) = " & a & "x²  = +oo"

        If k = 21 Then Limite2.Text = "f(x) = " & -a & "x²  = -oo"


        ' Grading is an exact text match, so "15" and "15.0" differ.
        If reponse.Text = reponseOk.Text Then
            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime
        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each label's text is converted to a number and back, so non-numeric text raises an
        ' error.
        Chrono.Text -= 1
        chronometre.Text -= 1
        Chrono3.Text -= 1
        ' The countdown ends as soon as any one of the three labels reaches 0.
        If Chrono.Text = 0 Or chronometre.Text = 0 Or Chrono3.Text = 0 Then
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
            Timer1.Stop()
            reponseOk.Text = TamponOk.Text
            numerateur3.Text = Tampon1Ok.Text
            Denominateur3.Text = Tampon2Ok.Text
        End If

    End Sub

End Class
