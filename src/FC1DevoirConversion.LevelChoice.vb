' Starts a unit-conversion question each time a level is picked in NiveauFait: index 0 uses length
' units, 1 uses mass units and 2 uses volume units. For the chosen level, the handler picks a
' random target unit for Nombre2, then a random number from 0 to 49 with a random source unit for
' Nombre1, and writes the expected converted value into Tampon1Ok. It then draws a random item
' from each of ListView5 to ListView13 and from ListView16 into form fields. It builds the
' question sentence in OperationFait from the ListView13 item, resets the result display, starts
' Timer1 from a value in ListView4 and disables NiveauFait.
Option Explicit On
'Projet de fin première
Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form-level indices that the handler sets to a random position in one of the ListViews, so
    ''' their last values persist after the call. Inside each level block, the local string k
    ''' declared there hides this field k.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim m As Integer
    Dim n As Integer
    Dim k As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer
    ''' <summary>
    ''' Holds the ListView13 item drawn for the current question; its subitems 0 and 1 are the texts
    ''' placed before the number and before the target unit in OperationFait.
    ''' </summary>
    Dim QuestionChamp As ListViewItem

    ''' <summary>
    ''' Nombre1 shows the number with its source unit and Nombre2 shows the target unit; the handler
    ''' writes both before OperationFait is built from them.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the expected converted value as text. For every unit pair each level can draw, one
    ''' branch of the conversion chains writes it, so it matches the current Nombre1 and Nombre2.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The three level blocks run the same steps with different unit sets, and only the block whose
    ''' index matches runs. A SelectedIndex of -1 (no selection) matches none, so nothing starts.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged 'changement de choix
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The chrono starts from the third column of the first item in ListView4, so that list
            ' needs at least one item with three columns or this line throws.
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Dim a As Integer
            Dim k As String = "mm"
            Dim b As String = "cm"
            Dim c As String = "dm"
            Dim d As String = "m"
            Dim h As String = "dam"
            Dim f As String = "hm"
            Dim g As String = "km"
            Randomize()
            ' Rnd() returns a value in [0, 1), so a is a whole number from 1 to 7. It picks the
            ' target unit, where positions 1 to 7 run from mm to km and each step is a factor of
            ' 10.
            a = Int((7) * Rnd()) + 1
            If a = 1 Then
                Nombre2.Text = k
            ElseIf a = 2 Then
                Nombre2.Text = b
            ElseIf a = 3 Then
                Nombre2.Text = c
            ElseIf a = 4 Then
                Nombre2.Text = d
            ElseIf a = 5 Then
                Nombre2.Text = h
            ElseIf a = 6 Then
                Nombre2.Text = f
            ElseIf a = 7 Then
                Nombre2.Text = g
            End If
            Dim tamp1 As Integer
            Dim tamp2 As Integer
            Randomize()
            ' tamp1 picks the source unit from the same seven positions, and tamp2 is the number
            ' to convert, from 0 to 49.
            tamp1 = Int((7) * Rnd()) + 1
            tamp2 = Int((50) * Rnd())
            If tamp1 = 1 Then
                Nombre1.Text = tamp2.ToString + k.ToString
            ElseIf tamp1 = 2 Then
                Nombre1.Text = tamp2.ToString + b.ToString
            ElseIf tamp1 = 3 Then
                Nombre1.Text = tamp2.ToString + c.ToString
            ElseIf tamp1 = 4 Then
                Nombre1.Text = tamp2.ToString + d.ToString
            ElseIf tamp1 = 5 Then
                Nombre1.Text = tamp2.ToString + h.ToString
            ElseIf tamp1 = 6 Then
                Nombre1.Text = tamp2.ToString + f.ToString
            ElseIf tamp1 = 7 Then
                Nombre1.Text = tamp2.ToString + g.ToString
            End If
            ' A positive difference means the source unit is larger than the target, so the number
            ' is multiplied by 10 per step. For example, tamp1 = 7 (km) and a = 4 (m) give 3, so
            ' 12 km becomes 12000. The largest case, 49 * 1000000, still fits an Integer, which is
            ' turned into text implicitly.
            If tamp1 - a = 1 Then
                Tampon1Ok.Text = tamp2 * 10
            ElseIf tamp1 - a = 2 Then
                Tampon1Ok.Text = tamp2 * 100
            ElseIf tamp1 - a = 3 Then
                Tampon1Ok.Text = tamp2 * 1000
            ElseIf tamp1 - a = 4 Then
                Tampon1Ok.Text = tamp2 * 10000
            ElseIf tamp1 - a = 5 Then
                Tampon1Ok.Text = tamp2 * 100000
            ElseIf tamp1 - a = 6 Then
                Tampon1Ok.Text = tamp2 * 1000000
            ElseIf tamp1 - a = 0 Then
                Tampon1Ok.Text = tamp2 * 1
            End If
            ' A negative difference divides instead: tamp1 = 2 (cm) and a = 5 (dam) give -3, so 30
            ' cm becomes 0.03. A difference of 0 matches in both chains, so the same number is
            ' written twice. The Double result is converted with the current culture, so the
            ' decimal separator follows the system settings.
            If tamp1 - a = -1 Then
                Tampon1Ok.Text = tamp2 / 10
            ElseIf tamp1 - a = -2 Then
                Tampon1Ok.Text = tamp2 / 100
            ElseIf tamp1 - a = -3 Then
                Tampon1Ok.Text = tamp2 / 1000
            ElseIf tamp1 - a = -4 Then
                Tampon1Ok.Text = tamp2 / 10000
            ElseIf tamp1 - a = -5 Then
                ' For -5 and -6, the value is formatted with a fixed pattern because the default
                ' conversion can write numbers this small in exponent form, such as 1E-05. Six
                ' optional decimals are enough to show 1 / 1000000 in full.
                Tampon1Ok.Text = (tamp2 / 100000).ToString("0.######")
            ElseIf tamp1 - a = -6 Then
                Tampon1Ok.Text = (tamp2 / 1000000).ToString("0.######")
            ElseIf tamp1 - a = 0 Then
                Tampon1Ok.Text = tamp2 / 1
            End If
            ' The counts are read into the form fields. a and tamp2 are reused here as the indices
            ' for ListView8 and ListView11; their earlier values have already been written into
            ' Nombre1, Nombre2 and Tampon1Ok, so overwriting them leaves the question unchanged.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            tamp2 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            ' Int(Count * Rnd()) gives an index from 0 to Count - 1, and a list with one
            ' item always gives 0. Each of these lists must hold at least one item, or the
            ' Items.Item lookups below throw.
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            a = Int(a * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            tamp2 = Int(tamp2 * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            ' The drawn items are kept in form fields, so they outlive this call.
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(a)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(tamp2)
            QuestionDivisionN3 = ListView12.Items.Item(n)
            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)
            ' The question text joins the first subitem, the number with its source unit, the
            ' second subitem and the target unit, for example prefix + "30cm" + middle + "dam".
            OperationFait.Text = QuestionChamp.SubItems.Item(0).Text + Nombre1.Text + QuestionChamp.SubItems.Item(1).Text + Nombre2.Text
            ' The pictures and labels that showed the result of a previous question are hidden
            ' before the new question is shown.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True

            ' The expected answer and the boxes beside it are hidden so Tampon1Ok cannot be read
            ' while answering.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            ' The answer box is opened while both buttons are disabled. NiveauFait is disabled, so
            ' another level cannot be picked from the list while this question is on screen.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Reponse2.Enabled = True
            ' Answer boxes and their companions are emptied, so no text carries over from the last
            ' question.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        ' Level 1 uses mass units, mg to kg in positions 1 to 7. Its steps match level 0, with t
        ' and nb in place of tamp1 and tamp2.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Dim a As Integer
            Randomize()
            Dim k As String = "mg"
            Dim b As String = "cg"
            Dim c As String = "dg"
            Dim d As String = "g"
            Dim h As String = "dag"
            Dim f As String = "hg"
            Dim g As String = "kg"
            Randomize()
            a = Int((7) * Rnd()) + 1
            If a = 1 Then
                Nombre2.Text = k
            ElseIf a = 2 Then
                Nombre2.Text = b
            ElseIf a = 3 Then
                Nombre2.Text = c
            ElseIf a = 4 Then
                Nombre2.Text = d
            ElseIf a = 5 Then
                Nombre2.Text = h
            ElseIf a = 6 Then
                Nombre2.Text = f
            ElseIf a = 7 Then
                Nombre2.Text = g
            End If
            Dim t As Integer
            Dim nb As Integer
            Randomize()
            ' t is the source unit from 1 to 7, and nb is the number to convert, from 0 to 49.
            t = Int((7) * Rnd()) + 1
            nb = Int((50) * Rnd())
            If t = 1 Then
                Nombre1.Text = nb.ToString + k.ToString
            ElseIf t = 2 Then
                Nombre1.Text = nb.ToString + b.ToString
            ElseIf t = 3 Then
                Nombre1.Text = nb.ToString + c.ToString
            ElseIf t = 4 Then
                Nombre1.Text = nb.ToString + d.ToString
            ElseIf t = 5 Then
                Nombre1.Text = nb.ToString + h.ToString
            ElseIf t = 6 Then
                Nombre1.Text = nb.ToString + f.ToString
            ElseIf t = 7 Then
                Nombre1.Text = nb.ToString + g.ToString
            End If
            If t - a = 1 Then
                Tampon1Ok.Text = nb * 10
            ElseIf t - a = 2 Then
                Tampon1Ok.Text = nb * 100
            ElseIf t - a = 3 Then
                Tampon1Ok.Text = nb * 1000
            ElseIf t - a = 4 Then
                Tampon1Ok.Text = nb * 10000
            ElseIf t - a = 5 Then
                Tampon1Ok.Text = nb * 100000
            ElseIf t - a = 6 Then
                Tampon1Ok.Text = nb * 1000000
            ElseIf t - a = 0 Then
                Tampon1Ok.Text = nb * 1
            End If
            ' The same rule as level 0 applies: t = 3 (dg) and a = 7 (kg) give -4, so 25 dg
            ' becomes 25 / 10000 = 0.0025.
            If t - a = -1 Then
                Tampon1Ok.Text = nb / 10
            ElseIf t - a = -2 Then
                Tampon1Ok.Text = nb / 100
            ElseIf t - a = -3 Then
                Tampon1Ok.Text = nb / 1000
            ElseIf t - a = -4 Then
                Tampon1Ok.Text = nb / 10000
            ElseIf t - a = -5 Then
                Tampon1Ok.Text = (nb / 100000).ToString("0.######")
            ElseIf t - a = -6 Then
                Tampon1Ok.Text = (nb / 1000000).ToString("0.######")
            ElseIf t - a = 0 Then
                Tampon1Ok.Text = nb / 1
            End If
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' t and nb are reused as the indices for ListView8 and ListView11 after their values
            ' have already been written into the question.
            t = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            nb = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            t = Int(t * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            nb = Int(nb * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(t)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(nb)
            QuestionDivisionN3 = ListView12.Items.Item(n)
            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)
            OperationFait.Text = QuestionChamp.SubItems.Item(0).Text + Nombre1.Text + QuestionChamp.SubItems.Item(1).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = True
            Reponse2.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, this level makes both buttons visible and leaves the visibility of
            ' Nombre2 and the Tampon boxes as it was.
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
        ' Level 2 uses volume units, with only six positions from ml to hl. Because a and t range
        ' over 1 to 6, the difference stays between -5 and 5, which is why the chains below stop
        ' at 100000 and at -5.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            Dim k As String = "ml"
            Dim b As String = "cl"
            Dim c As String = "dl"
            Dim d As String = "l"
            Dim h As String = "dal"
            Dim f As String = "hl"
            Dim g As String = ""
            Randomize()
            Dim a As Integer
            ' Multiplying Rnd() by 6 gives a target unit from 1 to 6, so the string g is never
            ' chosen.
            a = Int((6) * Rnd()) + 1
            If a = 1 Then
                Nombre2.Text = k
            ElseIf a = 2 Then
                Nombre2.Text = b
            ElseIf a = 3 Then
                Nombre2.Text = c
            ElseIf a = 4 Then
                Nombre2.Text = d
            ElseIf a = 5 Then
                Nombre2.Text = h
            ElseIf a = 6 Then
                Nombre2.Text = f
            End If
            Randomize()
            Dim t As Integer
            Dim nb As Integer
            t = Int((6) * Rnd()) + 1
            nb = Int((50) * Rnd())
            If t = 1 Then
                Nombre1.Text = nb.ToString + k.ToString
            ElseIf t = 2 Then
                Nombre1.Text = nb.ToString + b.ToString
            ElseIf t = 3 Then
                Nombre1.Text = nb.ToString + c.ToString
            ElseIf t = 4 Then
                Nombre1.Text = nb.ToString + d.ToString
            ElseIf t = 5 Then
                Nombre1.Text = nb.ToString + h.ToString
            ElseIf t = 6 Then
                Nombre1.Text = nb.ToString + f.ToString
            End If
            ' For example, t = 6 (hl) and a = 1 (ml) give 5, so 4 hl becomes 400000.
            If t - a = 1 Then
                Tampon1Ok.Text = nb * 10
            ElseIf t - a = 2 Then
                Tampon1Ok.Text = nb * 100
            ElseIf t - a = 3 Then
                Tampon1Ok.Text = nb * 1000
            ElseIf t - a = 4 Then
                Tampon1Ok.Text = nb * 10000
            ElseIf t - a = 5 Then
                Tampon1Ok.Text = nb * 100000
            ElseIf t - a = 0 Then
                Tampon1Ok.Text = nb * 1
            End If
            ' A negative difference divides: t = 1 (ml) and a = 4 (l) give -3, so 40 ml becomes
            ' 0.04.
            If t - a = -1 Then
                Tampon1Ok.Text = nb / 10
            ElseIf t - a = -2 Then
                Tampon1Ok.Text = nb / 100
            ElseIf t - a = -3 Then
                Tampon1Ok.Text = nb / 1000
            ElseIf t - a = -4 Then
                Tampon1Ok.Text = nb / 10000
            ElseIf t - a = -5 Then
                Tampon1Ok.Text = (nb / 100000).ToString("0.######")
            ElseIf t - a = 0 Then
                Tampon1Ok.Text = nb / 1
            End If
            ' t and nb are again reused as list indices once the conversion has been written.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            t = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            nb = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            t = Int(t * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            nb = Int(nb * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(t)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(nb)
            QuestionDivisionN3 = ListView12.Items.Item(n)
            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)
            OperationFait.Text = QuestionChamp.SubItems.Item(0).Text + Nombre1.Text + QuestionChamp.SubItems.Item(1).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' This level hides Reponse2 instead of showing it, leaving Reponse as the only answer
            ' box the handler enables.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Reponse2 and Reponse2Ok are still emptied even though Reponse2 is hidden, so no text
            ' from an earlier level remains in them.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub
End Class
