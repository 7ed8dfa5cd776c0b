' Generates a random angle exercise when BtnOperation is clicked. It starts Timer1, fills Chrono
' from ListView4, then uses Indice1 to pick one of three figure types, taking the figure image
' from row Indice1 of ListView6. Type 0 is a right triangle with 90° at A, type 1 is a general
' triangle whose angles sum to 180°, and type 2 is adjacent angles at vertex A; Indice2, Indice3
' and Indice4 choose which value is hidden within each type. The question goes to OperationFait
' and the expected answer, with a degree sign, to Tampon1Ok. The handler then resets the result
' indicators and leaves only the answer controls usable.
Partial Public Class FC1DevoirAngle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form-level index, overwritten in every branch below with a random value from 0 to one less
    ''' than ListView5's item count.
    ''' </summary>
    Dim i As Integer

    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        ' Chrono starts from the third column of ListView4's first row, and Timer1 is started just
        ' before.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' Randomize reseeds Rnd from the system timer, so each click gives a different exercise.
        Randomize()
        Dim Indice1, Indice2, Indice3, Indice4 As Integer

        ' Rnd is in [0,1), so Int(n * Rnd()) yields 0 to n-1: Indice1 is 0–2, Indice2 0–1, Indice3
        ' 0–2, Indice4 0–4. All four are drawn on every click, but only the one belonging to
        ' Indice1's type is tested.
        Indice1 = Int(3 * Rnd() + 0)
        Indice2 = Int(2 * Rnd() + 0)
        Indice3 = Int(3 * Rnd() + 0)
        Indice4 = Int(5 * Rnd() + 0)


        ' The drawn indices are shown on the form through implicit Integer to String conversion.
        Me.Indice1.Text = Indice1
        Me.Indice2.Text = Indice2
        Me.Indice3.Text = Indice3
        Me.Indice4.Text = Indice4


        ' Right-triangle case: the first set of angle labels is shown and the alternate set
        ' hidden.
        If Indice1 = 0 Then

            AnglesA.Visible = True
            AnglesA2.Visible = False

            AnglesB.Visible = True
            AnglesB2.Visible = False

            AnglesC.Visible = True
            AnglesC2.Visible = False

            If Indice1 = 0 And Indice2 = 0 Then

                RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(0).Text & "")

                angleA = 90
                ' angleB ranges 10–79, so angleC = 90 - angleB ranges 11–80; for example angleB 35
                ' gives angleC 55. AnglesC is then blanked because it is the unknown.
                angleB = Int(70 * Rnd() + 0) + 10
                angleC = 90 - angleB

                AnglesB.Text = angleB & "°"
                AnglesC.Text = ""
                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Calculate the measurement of the angle C."

                Tampon1Ok.Text = angleC & "°"


            End If


            If Indice1 = 0 And Indice2 = 1 Then

                RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(0).Text & "")

                angleA = 90
                ' Mirror of the previous case: C is given and B becomes the answer.
                angleC = Int(70 * Rnd() + 0) + 10
                angleB = 90 - angleC

                AnglesC.Text = angleC & "°"
                AnglesB.Text = ""
                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Calculate the measurement of the angle B."

                Tampon1Ok.Text = angleB & "°"


            End If


        End If
        ' General-triangle case: the alternate label set replaces the first, and the figure comes
        ' from row 1 of ListView6.
        If Indice1 = 1 Then

            AnglesA.Visible = False
            AnglesA2.Visible = True

            AnglesB.Visible = False
            AnglesB2.Visible = True

            AnglesC.Visible = False
            AnglesC2.Visible = True

            RemplacerImage(Figure, "" & ListView6.Items(1).SubItems(0).Text & "")


            If Indice1 = 1 And Indice3 = 0 Then

                ' A and B each range 10–59, so their sum is 20–118 and angleC stays between 62 and
                ' 160; for example 40 and 55 give 85. The next two cases repeat the same draw and
                ' change only which label is blanked and asked for.
                angleA = Int(50 * Rnd() + 0) + 10
                angleB = Int(50 * Rnd() + 0) + 10
                angleC = 180 - (angleA + angleB)

                AnglesA2.Text = angleA & "°"
                AnglesB2.Text = angleB & "°"
                AnglesC2.Text = ""
                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Calculate the measurement of the angle C."

                Tampon1Ok.Text = angleC & "°"

            End If


            If Indice1 = 1 And Indice3 = 1 Then

                angleA = Int(50 * Rnd() + 0) + 10
                angleB = Int(50 * Rnd() + 0) + 10
                angleC = 180 - (angleA + angleB)

                AnglesA2.Text = angleA & "°"
                AnglesB2.Text = ""
                AnglesC2.Text = angleC & "°"
                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Calculate the measurement of the angle B."

                Tampon1Ok.Text = angleB & "°"

            End If


            If Indice1 = 1 And Indice3 = 2 Then

                angleA = Int(50 * Rnd() + 0) + 10
                angleB = Int(50 * Rnd() + 0) + 10
                angleC = 180 - (angleA + angleB)

                AnglesA2.Text = ""
                AnglesB2.Text = angleB & "°"
                AnglesC2.Text = angleC & "°"
                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Calculate the measurement of the angle A."

                Tampon1Ok.Text = angleA & "°"

            End If


        End If


        ' Adjacent-angles case: every triangle label is hidden because the given values are
        ' written into the question text instead.
        If Indice1 = 2 Then

            RemplacerImage(Figure, "" & ListView6.Items(2).SubItems(0).Text & "")

            AnglesA.Visible = False
            AnglesA2.Visible = False

            AnglesB.Visible = False
            AnglesB2.Visible = False

            AnglesC.Visible = False
            AnglesC2.Visible = False

            Randomize()
            Dim angleBAB As Double
            ' angleBAB (10–59) is an extra part added into the whole angle; cases 0, 2 and 4 each
            ' end up asking for a value equal to it.
            angleBAB = Int(50 * Rnd() + 0) + 10

            If Indice1 = 2 And Indice4 = 0 Then

                angleBAC = Int(50 * Rnd() + 0) + 10
                angleBAE = angleBAC + angleBAB
                ' Removing BAC again leaves exactly angleBAB; for example BAB 25 and BAC 40 give
                ' BAE 65 and CAE 25.
                angleCAE = angleBAE - angleBAC

                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAE)."

                Tampon1Ok.Text = angleCAE & "°"

            End If


            If Indice1 = 2 And Indice4 = 1 Then

                angleBAC = Int(50 * Rnd() + 0) + 10
                angleCAE = Int(50 * Rnd() + 0) + 10
                ' Here both parts are given and their sum BAE is the answer.
                angleBAE = angleBAC + angleCAE

                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAE) = " & angleCAE & "°.  Calcule Mes(BAE)."

                Tampon1Ok.Text = angleBAE & "°"

            End If


            If Indice1 = 2 And Indice4 = 2 Then

                angleBAC = Int(50 * Rnd() + 0) + 10
                angleDAE = Int(50 * Rnd() + 0) + 10
                angleBAE = angleBAC + angleDAE + angleBAB
                ' Because BAE is built as BAC + DAE + BAB, CAD works out to BAB; for example 20,
                ' 30 and 15 give BAE 65 and CAD 15.
                angleCAD = angleBAE - (angleBAC + angleDAE)


                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(DAE) = " & angleDAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAD)."

                Tampon1Ok.Text = angleCAD & "°"

            End If

            If Indice1 = 2 And Indice4 = 3 Then

                angleBAC = Int(50 * Rnd() + 0) + 10
                angleCAD = Int(50 * Rnd() + 0) + 10
                angleDAE = Int(50 * Rnd() + 0) + 10
                ' Three drawn parts are summed and the whole angle BAE is the answer.
                angleBAE = angleBAC + angleCAD + angleDAE


                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(DAE) = " & angleDAE & "°.  Calcule Mes(BAE)."

                Tampon1Ok.Text = angleBAE & "°"

            End If
            If Indice1 = 2 And Indice4 = 4 Then

                angleBAC = Int(50 * Rnd() + 0) + 10

                angleCAD = Int(50 * Rnd() + 0) + 10
                angleBAE = angleBAC + angleCAD + angleBAB
                ' As in case 2, DAE works out to angleBAB; the question gives BAC, CAD and the
                ' total BAE.
                angleDAE = angleBAE - (angleBAC + angleCAD)


                '--------------------------------------------------------------------
                i = ListView5.Items.Count
                i = Int(i * Rnd() + 0)

                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(BAE) = " & angleBAE & "°.  Calcule Mes(DAE)."

                Tampon1Ok.Text = angleDAE & "°"

            End If
        End If

        ' Hides the success and failure images and texts and the time-up label, so no result from
        ' an earlier attempt stays visible.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Both buttons are disabled and NiveauFait locked while Reponse is enabled, so the user
        ' can only type an answer until other code enables them again.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ' Clears the previous answer fields so nothing from the last exercise carries into the new
        ' one.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

End Class
