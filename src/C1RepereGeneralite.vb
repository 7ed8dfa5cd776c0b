''' <summary>
''' Quadrant quiz form. Tirage draws a point with nonzero coordinates and stores the expected
''' quadrant number in TamponOk. BtnReponse_Click then explains the signs of the coordinates and
''' compares the typed answer with that stored text.
''' </summary>
Public Class C1RepereGeneralite
    Dim xM, yM As Integer

    Private Sub C1RepereGeneralite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Tirage()
    End Sub

    '' Je tire un point M(x ; y) hors des axes, de -9 à 9
    Private Sub Tirage()
        Randomize()
        ' Int(9 * Rnd()) + 1 gives 1 to 9, and the random sign turns that into -9 to -1 or 1 to 9.
        ' M therefore never lies on an axis, and exactly one of the four tests below matches. For
        ' example, xM = -3 and yM = 5 gives "2".
        xM = (Int(9 * Rnd()) + 1) * If(Rnd() < 0.5, -1, 1)
        yM = (Int(9 * Rnd()) + 1) * If(Rnd() < 0.5, -1, 1)
        Enonce.Text = "Dans quel quart de plan se trouve le point M(" & xM & " ; " & yM & ") ? (1, 2, 3 ou 4)"
        If xM > 0 And yM > 0 Then TamponOk.Text = "1"
        If xM < 0 And yM > 0 Then TamponOk.Text = "2"
        If xM < 0 And yM < 0 Then TamponOk.Text = "3"
        If xM > 0 And yM < 0 Then TamponOk.Text = "4"
        Reponse.Text = ""
        Solution.Text = ""
        BtnReponse.Text = "Réponse"
        BtnReponse.BackColor = Color.Turquoise
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Tirage()
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Solution.Text = "L'abscisse " & xM & " est " & If(xM > 0, "positive", "négative") & " et l'ordonnée " & yM & " est " & If(yM > 0, "positive", "négative") & " : M est dans le quart de plan n° " & TamponOk.Text & "."
        If Reponse.Text = TamponOk.Text Then
            BtnReponse.Text = "Juste"
            BtnReponse.BackColor = Color.LightGreen
        Else
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
        End If
    End Sub
End Class
