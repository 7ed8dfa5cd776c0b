' Shows the correction for a geometric sequence question when BtnReponse2 is clicked. It stops
' Timer1 and publishes the expected answer from Tampon1Ok. It fills the term or sum labels from k,
' i, u and q, then marks Reponse1 as right or wrong.
Partial Public Class FC2Suite
    Inherits System.Windows.Forms.Form

    Private Sub BtnReponse2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReponse2.Click
        Timer1.Stop()
        Reponse1Ok.Text = Tampon1Ok.Text
        ' k selects the correction: 0 shows the term labels under masque33, and 1 shows the sum
        ' labels under masque3.
        If k = 0 Then
            nq1.Text = i
            nq2.Text = i
            Vo3.Text = u
            qnVo2.Text = q
            nVo2.Text = i
            nq3.Text = i
            nq4.Text = i
            qVn1.Text = q
            ' Shows one less than i; for example, i = 5 displays 4.
            nq5.Text = (i - 1)
            nq4.Text = i
            Vn1.Text = Tampon1Ok.Text
            Vn2.Text = Tampon1Ok.Text
            masque3.Visible = False
            masque33.Visible = True
        End If
        If k = 1 Then
            VEnonce.Text = "S"
            VoS.Text = u
            Snum1.Text = 1 & " - " & q
            nS.Text = i
            Snum2.Text = 1 & " - " & q

            ' With q = 1 the closed form would divide by zero, so the sum is i copies of u; for
            ' example, u = 3 and i = 4 give 12.
            If q = 1 Then
                SommeS.Text = i * u
            Else
                ' Example: u = 2, q = 3 and i = 3 give 2 * (1 - 27) / (1 - 3) = 26.
                SommeS.Text = u * ((1 - (q) ^ i) / (1 - q))
            End If

            masque3.Visible = True
            masque33.Visible = False
        End If

        ' coloration et appréciation réponses numéro1 et 2'

        If Reponse1.Text = Reponse1Ok.Text Then
            appreciation2.Text = "√"
            appreciation2.ForeColor = Color.Lime
        Else
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
        End If
    End Sub
End Class
