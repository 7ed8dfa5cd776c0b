' Stops the timer, copies the yellow answer into the green one, fills the k-selected display, then
' marks the typed answer with a check or a cross.
Partial Public Class C2Suite
    Inherits System.Windows.Forms.Form

#Region "Action sur le bouton réponse"
    Private Sub BtnReponse2_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse2.Click
        Timer1.Stop()
        Reponse1Ok.Text = Tampon1Ok.Text 'transfert du contenu du  réponse jaune  dans le réponse  vert   

        ' A k of 0 or 1 picks which labels are filled and which mask shows; any other k leaves
        ' both displays unchanged.
        If k = 0 Then
            nq1.Text = i
            nq2.Text = i
            Vo3.Text = u
            qnVo2.Text = q
            nVo2.Text = i
            nq3.Text = i
            nq4.Text = i
            qVn1.Text = q
            ' Shows the index before i, e.g. i = 5 gives 4.
            nq5.Text = i - 1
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
            ' When q = 1, 1 - q is zero, so i * u replaces the division; e.g. u = 2, q = 3, i = 4
            ' gives 2 * (1 - 81) / (1 - 3) = 80.
            If q = 1 Then
                SommeS.Text = i * u
            Else
                SommeS.Text = u * ((1 - q ^ i) / (1 - (q)))
            End If
            masque3.Visible = True
            masque33.Visible = False
        End If

        '_____la Réponse est  juste ()______'
        If Reponse1.Text = Reponse1Ok.Text Then
            appreciation2.Text = "√"
            appreciation2.ForeColor = Color.Lime
            ' Leaving here stops the cross below from overwriting the check.
            Exit Sub
        End If

        '_____la Réponse est  Fausse (x)______'
        appreciation2.Text = "x"
        appreciation2.ForeColor = Color.Red


    End Sub
#End Region

End Class
