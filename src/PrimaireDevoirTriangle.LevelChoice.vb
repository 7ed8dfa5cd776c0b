' Builds a random triangle word problem whenever a difficulty level is picked in NiveauFait. It
' draws side lengths and a height, works out the perimeter, the area and the third side, and
' writes the level's expected answer with its unit into Tampon1Ok. The question sentence is
' assembled in OperationFait from a name row of ListView15 and a template row of ListView10, whose
' sub-item columns differ by level. Each pick also starts Timer1, seeds Chrono from the first
' ListView4 row, clears the answer boxes and hides the previous result images and texts. The
' triangle values are kept in fields, so they outlast the handler call.
Partial Public Class PrimaireDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these receives a random row index for one ListView on every level pick, drawn from 0
    ''' up to that list's Count minus 2.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim u As Integer


    ''' <summary>
    ''' Perimeter of the current triangle, the sum of the three sides.
    ''' </summary>
    Dim peri As Integer
    ''' <summary>
    ''' Area with cote1 as base and hauteur as height, halved and kept to two decimals.
    ''' </summary>
    Dim surface As Double
    ''' <summary>
    ''' Sides come from one shared base value: cote1 ranges from 10 to 73, cote2 from 15 to 73 and
    ''' cote3 from 5 to 58.
    ''' </summary>
    Dim cote1 As Integer
    Dim cote2 As Integer
    Dim cote3 As Integer
    ''' <summary>
    ''' Height paired with cote1 for the area, from 5 to 504 and independent of the sides.
    ''' </summary>
    Dim hauteur As Integer

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the expected answer with its unit: the perimeter, the area or the third side,
    ''' depending on the level.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox



    ''' <summary>
    ''' Runs one of three blocks by SelectedIndex; with no selection (-1) or any other index nothing
    ''' changes. Every block assumes ListView4 has a first row with at least three sub-items and
    ''' that ListView10 and ListView15 are not empty, since an empty list yields index 0 and
    ''' Items(0) throws.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            ' Chrono gets its starting text from the third column of ListView4's first row.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' FACILE GLOBAL
            Dim addition_bancilon1 As Integer
            Dim addition_bancilon2 As Integer
            Dim addition_bancilon3 As Integer

            Dim addition_bancilon0 As Integer

            ' Reseeds Rnd from the system timer so each pick gives a new triangle. Rnd returns
            ' values in [0, 1), so Int(15 * Rnd()) is 0 to 14, the 10 gives 0 to 9 and the 5 gives
            ' 0 to 4.
            Randomize()
            addition_bancilon1 = Int(15 * Rnd() + 0)
            addition_bancilon2 = Int(10 * Rnd() + 0)
            addition_bancilon3 = Int(5 * Rnd() + 0)

            ' Shared base from 20 to 69, which keeps the three sides close in length.
            addition_bancilon0 = Int(50 * (Rnd() + 0)) + 20

            ' CALCUL


            cote1 = addition_bancilon0 - 10 + addition_bancilon1
            ' Example: base 30 with offsets 4, 2 and 1 gives cote1 = 30 - 10 + 4 = 24, cote2 = 30
            ' - 5 + 2 = 27 and cote3 = 30 - 15 + 1 = 16.
            cote2 = addition_bancilon0 - 5 + addition_bancilon2
            cote3 = addition_bancilon0 - 15 + addition_bancilon3
            hauteur = Int(500 * (Rnd() + 0)) + 5


            ' With sides 24, 27 and 16 the perimeter is 67, the answer for this level.
            peri = cote1 + cote2 + cote3
            ' The / operator divides in floating point and surface keeps its half: 25*5/2 = 62.5.
            surface = Math.Round(cote1 * hauteur / 2, 2)


            ' Writes back the third side as the perimeter minus the other two, giving the same 16;
            ' this is the relation the level 2 question asks to reverse.
            cote3 = peri - (cote1 + cote2)

            ' Level 0 expects the perimeter, stored as text with the metre unit.
            Tampon1Ok.Text = peri & "m"


            ' END
            i = ListView5.Items.Count - 1
            ' Count minus one followed by Int(value * Rnd()) yields 0 to Count - 2, so with 4 rows
            ' the index is 0, 1 or 2.
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            ' ListView10 and ListView15 use the full Count, so any row can be drawn: 4 rows give 0
            ' to 3.
            p = ListView10.Items.Count

            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1

            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)

            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)


            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            ' END

            QuestionTriangle = ListView10.Items(p)
            ' The first column of the name row opens the question sentence.
            Nom = ListView15.Items(r)

            ' Template columns 0 and 3 surround the three side lengths, so each ListView10 row
            ' needs at least four sub-items.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(0).Text & cote1 & "m; " & cote2 & "m; " & cote3 & "m" & QuestionTriangle.SubItems(3).Text

            ' Hides the outcome images and texts left from the previous round.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True

            ' Both buttons start disabled; this block leaves their visibility unchanged.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True


            ' Disabling the level list stops the user from picking another level, and so from
            ' regenerating the triangle, while this problem is open.
            NiveauFait.Enabled = False


            Reponse2.Visible = False
            Reponse2.Enabled = True

            ' Clears the answer boxes so no text from the previous round remains.
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If
        ' Same generation as level 0; only the stored answer and the question text differ.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim addition_bancilon1 As Integer
            Dim addition_bancilon2 As Integer
            Dim addition_bancilon3 As Integer

            Dim addition_bancilon0 As Integer

            Randomize()
            addition_bancilon1 = Int(15 * Rnd() + 0)
            addition_bancilon2 = Int(10 * Rnd() + 0)
            addition_bancilon3 = Int(5 * Rnd() + 0)

            addition_bancilon0 = Int(50 * (Rnd() + 0)) + 20

            ' CALCUL


            cote1 = addition_bancilon0 - 10 + addition_bancilon1
            cote2 = addition_bancilon0 - 5 + addition_bancilon2
            cote3 = addition_bancilon0 - 15 + addition_bancilon3
            hauteur = Int(500 * (Rnd() + 0)) + 5

            peri = cote1 + cote2 + cote3


            surface = Math.Round(cote1 * hauteur / 2, 2)

            cote3 = peri - (cote1 + cote2)


            ' Level 1 expects the area; with cote1 25 and hauteur 7 the answer reads 87.5m².
            Tampon1Ok.Text = surface & "m²"


            ' END
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count

            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1


            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)

            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)

            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            ' END

            QuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)
            ' The question places hauteur and cote1 between template columns 1, 2 and 6, so
            ' ListView10 rows need at least seven sub-items for this level.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(1).Text & hauteur & "m" & QuestionTriangle.SubItems(2).Text & cote1 & "m" & QuestionTriangle.SubItems(6).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, this block makes both buttons visible while still disabled, and it
            ' also clears Reponse2 and Reponse2Ok.
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True


            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If
        ' Level 2 gives two sides and the perimeter and asks for the third side.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim addition_bancilon1 As Integer
            Dim addition_bancilon2 As Integer
            Dim addition_bancilon3 As Integer

            Dim addition_bancilon0 As Integer

            Randomize()
            addition_bancilon1 = Int(15 * Rnd() + 0)
            addition_bancilon2 = Int(10 * Rnd() + 0)
            addition_bancilon3 = Int(5 * Rnd() + 0)

            addition_bancilon0 = Int(50 * (Rnd() + 0)) + 20

            ' CALCUL


            cote1 = addition_bancilon0 - 10 + addition_bancilon1
            cote2 = addition_bancilon0 - 5 + addition_bancilon2
            cote3 = addition_bancilon0 - 15 + addition_bancilon3
            hauteur = Int(500 * (Rnd() + 0)) + 5


            peri = cote1 + cote2 + cote3
            surface = Math.Round(cote1 * hauteur / 2, 2)


            cote3 = peri - (cote1 + cote2)


            ' With sides 24 and 27 and perimeter 67 the expected answer is 67 - 51 = 16 m.
            Tampon1Ok.Text = cote3 & "m"


            ' END
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count

            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1

            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)

            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)

            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            ' END

            QuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)

            ' Template columns 9, 13 and 10 surround cote1, cote2 and peri, so rows need at least
            ' fourteen sub-items.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(9).Text & cote1 & "m; " & cote2 & "m" & QuestionTriangle.SubItems(13).Text & peri & "m" & QuestionTriangle.SubItems(10).Text


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True

            ' Reponse2 stays hidden, and unlike the other levels its Enabled state is not set
            ' here.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True

            ' As in the other levels, the selector stays locked while this problem is open.
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

    End Sub

End Class
