''' <summary>
''' Draws two complex numbers z1 = a + bi and z2 = c + di, whose parts are nonzero whole numbers
''' from -9 to 9. It then picks a sum, a difference or a product and shows the question along with a
''' hidden worked solution. The expected text is kept in TamponOk, so BtnOperation1_Click must run
''' before the answer button or the timer reads it. Clicking the answer button reveals the solution
''' and marks the typed text; letting the countdown reach zero reveals it and marks it wrong.
''' </summary>
Public Class C2Complexe
    Dim a, b, c, d, x, y As Double
    Dim k As Integer

    Private Sub C2Complexe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        appreciation.Text = ""
    End Sub

    '' Ecriture algébrique x + yi
    Private Function Ecrire(ByVal re As Double, ByVal im As Double) As String
        ' A negative imaginary part is written with a minus sign and its absolute value, e.g. (3,
        ' -2) gives "3 - 2i".
        If im < 0 Then
            Return re & " - " & -im & "i"
        End If
        Return re & " + " & im & "i"
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        reponse.Text = ""
        reponseOk.Text = ""
        appreciation.Text = ""
        Solution.Visible = False
        Timer1.Start()
        Chrono.Text = "180"

        '' Je tire z1 = a + bi et z2 = c + di, coefficients de -9 à 9 non nuls
        Randomize()
        ' Int(9 * Rnd()) + 1 gives 1..9, and the second Rnd picks the sign with even odds, so no
        ' part is zero.
        a = (Int(9 * Rnd()) + 1) * If(Rnd() < 0.5, -1, 1)
        b = (Int(9 * Rnd()) + 1) * If(Rnd() < 0.5, -1, 1)
        c = (Int(9 * Rnd()) + 1) * If(Rnd() < 0.5, -1, 1)
        d = (Int(9 * Rnd()) + 1) * If(Rnd() < 0.5, -1, 1)
        ' k is 0, 1 or 2, selecting sum, difference or product.
        k = Int(3 * Rnd())
        If k = 0 Then
            x = a + c
            y = b + d
            Enonce.Text = "z1 = " & Ecrire(a, b) & " et z2 = " & Ecrire(c, d) & ". Calculer z1 + z2."
            Solution.Text = "z1 + z2 = (" & a & " + " & c & ") + (" & b & " + " & d & ")i = " & Ecrire(x, y)
        End If
        If k = 1 Then
            x = a - c
            y = b - d
            Enonce.Text = "z1 = " & Ecrire(a, b) & " et z2 = " & Ecrire(c, d) & ". Calculer z1 - z2."
            Solution.Text = "z1 - z2 = (" & a & " - (" & c & ")) + (" & b & " - (" & d & "))i = " & Ecrire(x, y)
        End If
        If k = 2 Then
            ' Example: z1 = 2 + 3i, z2 = 1 - 4i gives x = 2 + 12 = 14 and y = -8 + 3 = -5, shown
            ' as "14 - 5i".
            x = a * c - b * d
            y = a * d + b * c
            Enonce.Text = "z1 = " & Ecrire(a, b) & " et z2 = " & Ecrire(c, d) & ". Calculer z1 × z2."
            Solution.Text = "z1 × z2 = (ac - bd) + (ad + bc)i car i² = -1" & vbCrLf & _
                "= (" & a & " × " & c & " - " & b & " × " & d & ") + (" & a & " × " & d & " + " & b & " × " & c & ")i = " & Ecrire(x, y)
        End If
        TamponOk.Text = Ecrire(x, y)
    End Sub

    Private Sub BtnReponse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        reponseOk.Text = TamponOk.Text
        Solution.Visible = True
        ' This is an exact text match with Ecrire's format, so "14-5i" is marked wrong.
        If reponse.Text = reponseOk.Text Then
            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime
        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' Stopping here keeps the count from going below zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red
            reponseOk.Text = TamponOk.Text
            Solution.Visible = True
        End If
    End Sub
End Class
