Public Class C2Matrice
    Dim a11, a12, a21, a22, b11, b12, b21, b22 As Double

    Private Sub C2Matrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        appreciation.Text = ""
    End Sub

    Private Function Ecrire(ByVal m11 As Double, ByVal m12 As Double, ByVal m21 As Double, ByVal m22 As Double) As String
        Return "| " & Format(m11, "0").PadLeft(4) & " " & Format(m12, "0").PadLeft(4) & " |" & vbCrLf & "| " & Format(m21, "0").PadLeft(4) & " " & Format(m22, "0").PadLeft(4) & " |"
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        R11.Text = ""
        R12.Text = ""
        R21.Text = ""
        R22.Text = ""
        appreciation.Text = ""
        Solution.Visible = False
        Timer1.Start()
        Chrono.Text = "180"

        '' Je tire les coefficients de A et B, de -5 à 5
        Randomize()
        a11 = Int(11 * Rnd()) - 5
        a12 = Int(11 * Rnd()) - 5
        a21 = Int(11 * Rnd()) - 5
        a22 = Int(11 * Rnd()) - 5
        b11 = Int(11 * Rnd()) - 5
        b12 = Int(11 * Rnd()) - 5
        b21 = Int(11 * Rnd()) - 5
        b22 = Int(11 * Rnd()) - 5
        MatriceA.Text = Ecrire(a11, a12, a21, a22)
        MatriceB.Text = Ecrire(b11, b12, b21, b22)
        Tampon11.Text = a11 * b11 + a12 * b21
        Tampon12.Text = a11 * b12 + a12 * b22
        Tampon21.Text = a21 * b11 + a22 * b21
        Tampon22.Text = a21 * b12 + a22 * b22
        Solution.Text = "c11 = " & a11 & " × " & b11 & " + " & a12 & " × " & b21 & " = " & Tampon11.Text & vbCrLf & _
            "c12 = " & a11 & " × " & b12 & " + " & a12 & " × " & b22 & " = " & Tampon12.Text & vbCrLf & _
            "c21 = " & a21 & " × " & b11 & " + " & a22 & " × " & b21 & " = " & Tampon21.Text & vbCrLf & _
            "c22 = " & a21 & " × " & b12 & " + " & a22 & " × " & b22 & " = " & Tampon22.Text
    End Sub

    Private Sub BtnReponse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        Solution.Visible = True
        If R11.Text = Tampon11.Text And R12.Text = Tampon12.Text And R21.Text = Tampon21.Text And R22.Text = Tampon22.Text Then
            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime
        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red
            Solution.Visible = True
        End If
    End Sub
End Class
