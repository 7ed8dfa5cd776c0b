' Builds a random angle exercise each time the operation button is clicked. It picks one of three
' figure families (right triangle, general triangle, or adjacent angles sharing vertex A), shows
' the figure image from ListView6 and fills the visible angle labels or the question text with
' random measures. It stores the expected answer in Tampon1Ok in the same "n°" format. It then
' starts Timer1, takes the chrono value from ListView4, and resets the feedback controls and input
' fields so a new answer can be typed.
Partial Public Class C1DevoirAngle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives a random index in the range 0 to ListView5.Items.Count - 1 in every branch below.
    ''' If the list is empty, it stays 0.
    ''' </summary>
    Dim i As Integer

    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' Reads the third column of the first ListView4 row, so ListView4 needs at least one row
        ' with three subitems or this line throws.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim valIndice1 As Integer
        Dim valIndice2 As Integer
        Dim valIndice3 As Integer
        Dim valIndice4 As Integer

        Randomize()
        ' Rnd returns a value in [0, 1), so Int(n * Rnd()) yields 0 to n - 1. valIndice1 (0–2)
        ' picks the figure family, valIndice2 (0–1) the right-triangle variant, valIndice3 (0–2)
        ' the general-triangle variant and valIndice4 (0–4) the adjacent-angle variant. All four
        ' are drawn on every click even though only the relevant ones are used.
        valIndice1 = Int(3 * (Rnd() + 0))
        valIndice2 = Int(2 * (Rnd() + 0))
        valIndice3 = Int(3 * (Rnd() + 0))
        valIndice4 = Int(5 * (Rnd() + 0))

        Me.Indice1.Text = valIndice1
        Me.Indice2.Text = valIndice2
        Me.Indice3.Text = valIndice3
        Me.Indice4.Text = valIndice4

        ' For the right triangle, the first label set (AnglesA/B/C) is shown and ListView6 row 0
        ' supplies the image.
        If valIndice1 = 0 Then
            AnglesA.Visible = True
            AnglesA2.Visible = False
            AnglesB.Visible = True
            AnglesB2.Visible = False
            AnglesC.Visible = True
            AnglesC2.Visible = False

            If valIndice1 = 0 And valIndice2 = 0 Then
                RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(0).Text & "")
                angleA = 90
                ' angleB falls in 10–79, so angleC = 90 - angleB falls in 11–80. For example,
                ' angleB 35 gives the answer "55°".
                angleB = Int(70 * (Rnd() + 0)) + 10
                angleC = 90 - angleB
                Me.AnglesB.Text = angleB & "°"
                ' The label of the unknown angle is blanked so the student must compute it.
                Me.AnglesC.Text = ""

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle C."
                Tampon1Ok.Text = angleC & "°"
            End If
            If valIndice1 = 0 And valIndice2 = 1 Then
                RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(0).Text & "")
                angleA = 90
                angleC = Int(70 * (Rnd() + 0)) + 10
                angleB = 90 - angleC
                Me.AnglesC.Text = angleC & "°"
                Me.AnglesB.Text = ""

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle B."
                Tampon1Ok.Text = angleB & "°"
            End If
        End If
        ' The general triangle uses the second label set (AnglesA2/B2/C2) and ListView6 row 1.
        If valIndice1 = 1 Then

            AnglesA.Visible = False
            AnglesA2.Visible = True
            AnglesB.Visible = False
            AnglesB2.Visible = True
            AnglesC.Visible = False
            AnglesC2.Visible = True

            RemplacerImage(Figure, "" & ListView6.Items(1).SubItems(0).Text & "")

            If valIndice1 = 1 And valIndice3 = 0 Then
                ' angleA and angleB are each 10–59, so their sum is 20–118 and angleC is 62–160,
                ' always a valid third angle. For example, 40 and 25 give 115.
                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)
                Me.AnglesA2.Text = angleA & "°"
                Me.AnglesB2.Text = angleB & "°"
                Me.AnglesC2.Text = ""

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle C."
                Tampon1Ok.Text = angleC & "°"
            End If
            ' Same draws as the previous variant, but B is the hidden angle.
            If valIndice1 = 1 And valIndice3 = 1 Then

                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)
                Me.AnglesA2.Text = angleA & "°"
                Me.AnglesB2.Text = ""
                Me.AnglesC2.Text = angleC & "°"

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle B."
                Tampon1Ok.Text = angleB & "°"
            End If
            ' Here A is hidden, and its value becomes the answer.
            If valIndice1 = 1 And valIndice3 = 2 Then
                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)
                Me.AnglesA2.Text = ""
                Me.AnglesB2.Text = angleB & "°"
                Me.AnglesC2.Text = angleC & "°"

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle A."
                Tampon1Ok.Text = angleA & "°"
            End If
        End If
        ' For adjacent angles, every angle label is hidden because all the data go into the
        ' OperationFait question text. ListView6 row 2 supplies the image.
        If valIndice1 = 2 Then
            RemplacerImage(Figure, "" & ListView6.Items(2).SubItems(0).Text & "")
            AnglesA.Visible = False
            AnglesA2.Visible = False
            AnglesB.Visible = False
            AnglesB2.Visible = False
            AnglesC.Visible = False
            AnglesC2.Visible = False

            Dim angleX As Double
            Randomize()
            ' angleX (10–59) is a hidden part used by variants 0, 2 and 4. The asked-for angle
            ' ends up equal to it, which keeps the answer positive.
            angleX = (Int(50 * (Rnd() + 0))) + 10

            If valIndice1 = 2 And valIndice4 = 0 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleX
                ' angleCAE works out to angleX. For example, BAC 30 and X 20 give BAE 50, so the
                ' answer is 20.
                angleCAE = angleBAE - angleBAC

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAE)."
                Tampon1Ok.Text = angleCAE & "°"
            End If

            If valIndice1 = 2 And valIndice4 = 1 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAE = Int(50 * (Rnd() + 0)) + 10
                ' The sum of two parts of 10–59 each gives an answer of 20–118.
                angleBAE = angleBAC + angleCAE

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAE) = " & angleCAE & "°.  Calcule Mes(BAE)."
                Tampon1Ok.Text = angleBAE & "°"
            End If

            If valIndice1 = 2 And valIndice4 = 2 Then

                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleDAE = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleDAE + angleX
                ' The whole angle minus the two given parts leaves exactly angleX as the answer
                ' for CAD.
                angleCAD = angleBAE - (angleBAC + angleDAE)

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(DAE) = " & angleDAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAD)."
                Tampon1Ok.Text = angleCAD & "°"
            End If
            If valIndice1 = 2 And valIndice4 = 3 Then

                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAD = Int(50 * (Rnd() + 0)) + 10
                angleDAE = Int(50 * (Rnd() + 0)) + 10
                ' Three parts of 10–59 each give an answer of 30–177.
                angleBAE = angleBAC + angleCAD + angleDAE

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(DAE) = " & angleDAE & "°.  Calcule Mes(BAE)."
                Tampon1Ok.Text = angleBAE & "°"
            End If
            If valIndice1 = 2 And valIndice4 = 4 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAD = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleCAD + angleX
                ' As in variant 2, the subtraction makes DAE equal to angleX.
                angleDAE = angleBAE - (angleBAC + angleCAD)

                i = ListView5.Items.Count
                i = Int(i * (Rnd() + 0))
                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(BAE) = " & angleBAE & "°.  Calcule Mes(DAE)."
                Tampon1Ok.Text = angleDAE & "°"
            End If
        End If

        ' Hides the previous result's images, texts and timeout message. It disables BtnOperation
        ' so no new question can be drawn during this one, and enables the answer fields for
        ' input.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False

        Reste.Visible = False
        Chrono.Visible = True

        ' Clears the previous answer and input so stale text is not mixed with the new question.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
End Class
