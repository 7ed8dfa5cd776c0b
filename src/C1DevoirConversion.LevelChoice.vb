' When the level combo box changes, builds a random unit-conversion exercise in lengths, masses or
' capacities, works out its expected answer and prepares the form for a new attempt. A target unit
' and a given unit are drawn by index, where each step up is a factor of ten, and the quantity is
' a whole number from 0 to 49. The difference between the two indexes chooses a multiplier or a
' divisor, and the answer is stored as text in Tampon1Ok. Random rows are then taken from the
' question lists into the form's question fields, and a sentence is built in OperationFait. The
' class-level index fields and the controls are shared by all three branches, and the answer must
' be computed before chiffre1 and chiffre3 are reused as list indices.
Partial Public Class C1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 shows the given quantity joined directly to its unit with no space, such as "25mm".
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Nombre2 shows only the unit the quantity must be converted into.
    ''' </summary>
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndex chooses the family: 0 is lengths from mm to km, 1 is masses from mg to kg and
    ''' 2 is capacities from ml to hl; each branch disables the box once its question is built.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Each branch starts Timer1 when a level is chosen, and Chrono receives its starting text from
    ''' ListView4.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' OperationFait holds the full question sentence, built from a ListView13 row around Nombre1
    ''' and Nombre2.
    ''' </summary>
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tampon1Ok receives the expected answer as text; the length branch hides it.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These are class-level indices shared by all three branches. Each is set first to a list's
    ''' item count and then to a random row index into that list, so after the handler runs it holds
    ''' the index used for the last question.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer
    Dim k As Integer

    ''' <summary>
    ''' Runs on every selection change. The three If blocks test the same SelectedIndex, so at most
    ''' one of them runs, and an index of -1 runs none. Each block follows the same order: start the
    ''' timer, pick the units and quantity, compute the answer, pick the question rows and reset the
    ''' controls.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged


        ' Lengths use seven units from mm to km, numbered 1 to 7 with each ten times the previous
        ' one, so the difference of two indexes is a power of ten.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' ListView4 must hold at least one row with a third column, or this lookup throws
            ' before any question is built.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim Mm As String
            Dim Cm As String
            Dim Dm As String
            Dim Metre As String
            Dim Dam As String
            Dim Hm As String
            Dim Km As String

            Mm = "mm"
            Cm = "cm"
            Dm = "dm"
            Metre = "m"
            Dam = "dam"
            Hm = "hm"
            Km = "km"

            Dim chiffre1 As Integer
            Dim chiffre2 As Integer
            Dim chiffre3 As Integer

            ' Randomize reseeds Rnd from the system timer, so each selection draws from a new
            ' sequence.
            Randomize()
            ' Rnd returns a value in [0, 1), so 7 * Rnd lies in [0, 7), Int truncates it to 0
            ' through 6, and adding 1 gives a target index from 1 to 7. For example, Rnd = 0.5
            ' gives Int(3.5) + 1 = 4, the metre.
            chiffre1 = Int((7 - 1 + 1) * Rnd()) + 1

            If chiffre1 = 1 Then
                Me.Nombre2.Text = Mm
            ElseIf chiffre1 = 2 Then
                Me.Nombre2.Text = Cm
            ElseIf chiffre1 = 3 Then
                Me.Nombre2.Text = Dm
            ElseIf chiffre1 = 4 Then
                Me.Nombre2.Text = Metre
            ElseIf chiffre1 = 5 Then
                Me.Nombre2.Text = Dam
            ElseIf chiffre1 = 6 Then
                Me.Nombre2.Text = Hm
            ElseIf chiffre1 = 7 Then
                Me.Nombre2.Text = Km
            End If

            Randomize()
            chiffre2 = Int((7 - 1 + 1) * Rnd()) + 1
            ' 50 * Rnd stays below 50 and Int truncates it, so the quantity runs from 0 to 49;
            ' when 0 is drawn, the answer is 0 in every branch.
            chiffre3 = Int((50 - 0) * Rnd())

            ' The given unit is drawn independently of the target unit, so both can be the same
            ' unit, which gives a gap of 0.
            If chiffre2 = 1 Then
                Me.Nombre1.Text = chiffre3.ToString + Mm.ToString
            ElseIf chiffre2 = 2 Then
                Me.Nombre1.Text = chiffre3.ToString + Cm.ToString
            ElseIf chiffre2 = 3 Then
                Me.Nombre1.Text = chiffre3.ToString + Dm.ToString
            ElseIf chiffre2 = 4 Then
                Me.Nombre1.Text = chiffre3.ToString + Metre.ToString
            ElseIf chiffre2 = 5 Then
                Me.Nombre1.Text = chiffre3.ToString + Dam.ToString
            ElseIf chiffre2 = 6 Then
                Me.Nombre1.Text = chiffre3.ToString + Hm.ToString
            ElseIf chiffre2 = 7 Then
                Me.Nombre1.Text = chiffre3.ToString + Km.ToString
            End If


            ' A positive gap means the given unit is larger, so the quantity is multiplied by 10
            ' to the power of the gap. For example, 25 km to m gives 7 - 4 = 3 and a result of
            ' 25000. The largest product, 49 * 1000000, fits in an Integer, which is converted to
            ' text implicitly.
            If (chiffre2 - chiffre1) = 1 Then
                Me.Tampon1Ok.Text = chiffre3 * 10
            ElseIf (chiffre2 - chiffre1) = 2 Then
                Me.Tampon1Ok.Text = chiffre3 * 100
            ElseIf (chiffre2 - chiffre1) = 3 Then
                Me.Tampon1Ok.Text = chiffre3 * 1000
            ElseIf (chiffre2 - chiffre1) = 4 Then
                Me.Tampon1Ok.Text = chiffre3 * 10000
            ElseIf (chiffre2 - chiffre1) = 5 Then
                Me.Tampon1Ok.Text = chiffre3 * 100000
            ElseIf (chiffre2 - chiffre1) = 6 Then
                Me.Tampon1Ok.Text = chiffre3 * 1000000
            ElseIf (chiffre2 - chiffre1) = 0 Then
                Me.Tampon1Ok.Text = chiffre3 * 1
            End If

            ' A negative gap means the given unit is smaller, so the value is divided and becomes
            ' a Double. Example: 25 mm to cm is 1 - 2 = -1, giving 2.5. The stored text uses the
            ' current culture's decimal separator. The two largest steps are formatted so that
            ' small results keep decimal form: 1 mm to km gives 0.000001, not 1E-06.
            If (chiffre2 - chiffre1) = -1 Then
                Me.Tampon1Ok.Text = chiffre3 / 10
            ElseIf (chiffre2 - chiffre1) = -2 Then
                Me.Tampon1Ok.Text = chiffre3 / 100
            ElseIf (chiffre2 - chiffre1) = -3 Then
                Me.Tampon1Ok.Text = chiffre3 / 1000
            ElseIf (chiffre2 - chiffre1) = -4 Then
                Me.Tampon1Ok.Text = chiffre3 / 10000
            ElseIf (chiffre2 - chiffre1) = -5 Then
                ' "0.######" drops trailing zeros and keeps up to six decimal places. That is
                ' enough for these quotients because the quantity is whole and the divisor is at
                ' most 1000000; for example, 49 / 100000 gives "0.00049".
                Me.Tampon1Ok.Text = (chiffre3 / 100000).ToString("0.######")
            ElseIf (chiffre2 - chiffre1) = -6 Then
                Me.Tampon1Ok.Text = (chiffre3 / 1000000).ToString("0.######")
            ElseIf (chiffre2 - chiffre1) = 0 Then
                Me.Tampon1Ok.Text = chiffre3 / 1
            End If

            ' chiffre1 and chiffre3 are reused here for the ListView8 and ListView11 counts. This
            ' works only because the answer has already been computed from them; moving these
            ' lines above the answer chains would change Tampon1Ok.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            chiffre1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            chiffre3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count

            ' Each index runs from 0 to Count - 1, so an empty list gives a count of 0 and an
            ' index of 0. Each of ListView5 to ListView13 and ListView16 must hold at least
            ' one item, or the Items lookups below throw.
            i = Int((((i) - 0) * Rnd()) + 0)
            y = Int((((y) - 0) * Rnd()) + 0)
            z = Int((((z) - 0) * Rnd()) + 0)
            chiffre1 = Int((((chiffre1) - 0) * Rnd()) + 0)
            x = Int((((x) - 0) * Rnd()) + 0)
            p = Int((((p) - 0) * Rnd()) + 0)
            chiffre3 = Int((((chiffre3) - 0) * Rnd()) + 0)
            n = Int((((n) - 0) * Rnd()) + 0)
            o = Int((((o) - 0) * Rnd()) + 0)
            q = Int((((q) - 0) * Rnd()) + 0)
            r = Int((((r) - 0) * Rnd()) + 0)
            u = Int((((u) - 0) * Rnd()) + 0)

            ' One row is drawn at random from each list, and the item references are kept in the
            ' form's question fields.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(chiffre1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(chiffre3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)

            ' Nom takes a random row from ListView16.
            Nom = ListView16.Items(u)

            ' The sentence is column 0 of the ListView13 row, then the quantity with its unit,
            ' then column 1, then the target unit. No spaces are added, so any spacing must come
            ' from the row's own text.
            Me.OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text
            ' Resets the form for a new attempt: the success and failure pictures and texts and
            ' the time-up label are hidden, and the answer boxes are enabled and later cleared.
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Nombre2.Visible = True
            ' Only the length branch hides the Tampon boxes and shows Nombre2 explicitly.
            Me.Tampon1Ok.Visible = False
            Me.Tampon2Ok.Visible = False
            Me.TamponSolution.Visible = False
            Me.TamponGrand.Visible = False
            Me.masquer.Visible = False
            Me.Reponse.Enabled = True
            ' Both buttons start disabled, and the level box is locked while the question is open.
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True
            Me.NiveauFait.Enabled = False
            ' Reponse2 is shown and enabled for lengths and masses; the capacity branch hides it.
            Me.Reponse2.Visible = True
            Me.Reponse2.Enabled = True
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
            Me.Reponse2.Text = ""
            Me.Reponse2Ok.Text = ""
        End If

        ' Masses repeat the length steps with mg to kg in place of mm to km, so the same indexes,
        ' gaps and factors apply.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim mg As String
            Dim cg As String
            Dim dg As String
            Dim g As String
            Dim dag As String
            Dim hg As String
            Dim kg As String


            Randomize()

            mg = "mg"
            cg = "cg"
            dg = "dg"
            g = "g"
            dag = "dag"
            hg = "hg"
            kg = "kg"

            Randomize()

            Dim chiffre1 As Integer
            Dim chiffre2 As Integer
            Dim chiffre3 As Integer
            ' As with lengths, this gives a target index from 1 to 7, where 1 is mg and 7 is kg.
            chiffre1 = Int((7 - 1 + 1) * Rnd()) + 1

            If chiffre1 = 1 Then
                Me.Nombre2.Text = mg
            ElseIf chiffre1 = 2 Then
                Me.Nombre2.Text = cg
            ElseIf chiffre1 = 3 Then
                Me.Nombre2.Text = dg
            ElseIf chiffre1 = 4 Then
                Me.Nombre2.Text = g
            ElseIf chiffre1 = 5 Then
                Me.Nombre2.Text = dag
            ElseIf chiffre1 = 6 Then
                Me.Nombre2.Text = hg
            ElseIf chiffre1 = 7 Then
                Me.Nombre2.Text = kg
            End If

            Randomize()
            chiffre2 = Int((7 - 1 + 1) * Rnd()) + 1
            ' The quantity again runs from 0 to 49.
            chiffre3 = Int((50 - 0) * Rnd())

            If chiffre2 = 1 Then
                Me.Nombre1.Text = chiffre3.ToString + mg.ToString
            ElseIf chiffre2 = 2 Then
                Me.Nombre1.Text = chiffre3.ToString + cg.ToString
            ElseIf chiffre2 = 3 Then
                Me.Nombre1.Text = chiffre3.ToString + dg.ToString
            ElseIf chiffre2 = 4 Then
                Me.Nombre1.Text = chiffre3.ToString + g.ToString
            ElseIf chiffre2 = 5 Then
                Me.Nombre1.Text = chiffre3.ToString + dag.ToString
            ElseIf chiffre2 = 6 Then
                Me.Nombre1.Text = chiffre3.ToString + hg.ToString
            ElseIf chiffre2 = 7 Then
                Me.Nombre1.Text = chiffre3.ToString + kg.ToString
            End If


            ' For example, 12 dag to dg gives 5 - 3 = 2 and a result of 1200.
            If (chiffre2 - chiffre1) = 1 Then
                Me.Tampon1Ok.Text = chiffre3 * 10
            ElseIf (chiffre2 - chiffre1) = 2 Then
                Me.Tampon1Ok.Text = chiffre3 * 100
            ElseIf (chiffre2 - chiffre1) = 3 Then
                Me.Tampon1Ok.Text = chiffre3 * 1000
            ElseIf (chiffre2 - chiffre1) = 4 Then
                Me.Tampon1Ok.Text = chiffre3 * 10000
            ElseIf (chiffre2 - chiffre1) = 5 Then
                Me.Tampon1Ok.Text = chiffre3 * 100000
            ElseIf (chiffre2 - chiffre1) = 6 Then
                Me.Tampon1Ok.Text = chiffre3 * 1000000
            ElseIf (chiffre2 - chiffre1) = 0 Then
                Me.Tampon1Ok.Text = chiffre3 * 1
            End If

            ' For example, 40 mg to g gives 1 - 4 = -3 and a result of 0.04.
            If (chiffre2 - chiffre1) = -1 Then
                Me.Tampon1Ok.Text = chiffre3 / 10
            ElseIf (chiffre2 - chiffre1) = -2 Then
                Me.Tampon1Ok.Text = chiffre3 / 100
            ElseIf (chiffre2 - chiffre1) = -3 Then
                Me.Tampon1Ok.Text = chiffre3 / 1000
            ElseIf (chiffre2 - chiffre1) = -4 Then
                Me.Tampon1Ok.Text = chiffre3 / 10000
            ElseIf (chiffre2 - chiffre1) = -5 Then
                ' For example, 7 mg to hg gives 1 - 6 = -5 and the text "0.00007".
                Me.Tampon1Ok.Text = (chiffre3 / 100000).ToString("0.######")
            ElseIf (chiffre2 - chiffre1) = -6 Then
                Me.Tampon1Ok.Text = (chiffre3 / 1000000).ToString("0.######")
            ElseIf (chiffre2 - chiffre1) = 0 Then
                Me.Tampon1Ok.Text = chiffre3 / 1
            End If

            ' As in the length branch, this reuse of chiffre1 and chiffre3 must stay after the
            ' answer chains.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            chiffre1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            chiffre3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count

            i = Int((((i) - 0) * Rnd()) + 0)
            y = Int((((y) - 0) * Rnd()) + 0)
            z = Int((((z) - 0) * Rnd()) + 0)
            chiffre1 = Int((((chiffre1) - 0) * Rnd()) + 0)
            x = Int((((x) - 0) * Rnd()) + 0)
            p = Int((((p) - 0) * Rnd()) + 0)
            chiffre3 = Int((((chiffre3) - 0) * Rnd()) + 0)
            n = Int((((n) - 0) * Rnd()) + 0)
            o = Int((((o) - 0) * Rnd()) + 0)
            q = Int((((q) - 0) * Rnd()) + 0)
            r = Int((((r) - 0) * Rnd()) + 0)
            u = Int((((u) - 0) * Rnd()) + 0)

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(chiffre1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(chiffre3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)

            Nom = ListView16.Items(u)

            ' The sentence is built the same way as for lengths, using the row just drawn from
            ' ListView13.
            Me.OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            ' Unlike the length branch, this branch makes both buttons visible and does not change
            ' the visibility of Nombre2 or the Tampon boxes, so those keep whatever state they
            ' already had.
            Me.Reponse.Enabled = True
            Me.Reponse2.Visible = True
            Me.Reponse2.Enabled = True
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True
            Me.NiveauFait.Enabled = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
            Me.Reponse2.Text = ""
            Me.Reponse2Ok.Text = ""

        End If

        ' Capacities use six units from ml to hl, so the indexes run from 1 to 6 and the gaps from
        ' -5 to 5.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            Dim Ml As String
            Dim Cl As String
            Dim Dl As String
            Dim L As String
            Dim Dal As String
            Dim Hl As String
            Dim Vide As String

            Ml = "ml"
            Cl = "cl"
            Dl = "dl"
            L = "l"
            Dal = "dal"
            Hl = "hl"
            Vide = ""

            Dim chiffre1 As Integer
            Dim chiffre2 As Integer
            Dim chiffre3 As Integer

            Randomize()
            ' 6 * Rnd truncated gives 0 through 5, and adding 1 gives 1 through 6. For example,
            ' Rnd = 0.9 gives Int(5.4) + 1 = 6, the hl.
            chiffre1 = Int((6 - 1 + 1) * Rnd()) + 1

            If chiffre1 = 1 Then
                Me.Nombre2.Text = Ml
            ElseIf chiffre1 = 2 Then
                Me.Nombre2.Text = Cl
            ElseIf chiffre1 = 3 Then
                Me.Nombre2.Text = Dl
            ElseIf chiffre1 = 4 Then
                Me.Nombre2.Text = L
            ElseIf chiffre1 = 5 Then
                Me.Nombre2.Text = Dal
            ElseIf chiffre1 = 6 Then
                Me.Nombre2.Text = Hl
            End If

            Randomize()
            chiffre2 = Int((6 - 1 + 1) * Rnd()) + 1
            chiffre3 = Int((50 - 0) * Rnd())

            If chiffre2 = 1 Then
                Me.Nombre1.Text = chiffre3.ToString + Ml.ToString
            ElseIf chiffre2 = 2 Then
                Me.Nombre1.Text = chiffre3.ToString + Cl.ToString
            ElseIf chiffre2 = 3 Then
                Me.Nombre1.Text = chiffre3.ToString + Dl.ToString
            ElseIf chiffre2 = 4 Then
                Me.Nombre1.Text = chiffre3.ToString + L.ToString
            ElseIf chiffre2 = 5 Then
                Me.Nombre1.Text = chiffre3.ToString + Dal.ToString
            ElseIf chiffre2 = 6 Then
                Me.Nombre1.Text = chiffre3.ToString + Hl.ToString
            End If


            ' With at most five steps, the largest factor is 100000. For example, 49 hl to ml
            ' gives 6 - 1 = 5 and a result of 4900000.
            If (chiffre2 - chiffre1) = 1 Then
                Me.Tampon1Ok.Text = chiffre3 * 10
            ElseIf (chiffre2 - chiffre1) = 2 Then
                Me.Tampon1Ok.Text = chiffre3 * 100
            ElseIf (chiffre2 - chiffre1) = 3 Then
                Me.Tampon1Ok.Text = chiffre3 * 1000
            ElseIf (chiffre2 - chiffre1) = 4 Then
                Me.Tampon1Ok.Text = chiffre3 * 10000
            ElseIf (chiffre2 - chiffre1) = 5 Then
                Me.Tampon1Ok.Text = chiffre3 * 100000
            ElseIf (chiffre2 - chiffre1) = 0 Then
                Me.Tampon1Ok.Text = chiffre3 * 1
            End If

            ' Together with the positive chain, every gap from -5 to 5 is covered, so Tampon1Ok
            ' always receives a value for capacities.
            If (chiffre2 - chiffre1) = -1 Then
                Me.Tampon1Ok.Text = chiffre3 / 10
            ElseIf (chiffre2 - chiffre1) = -2 Then
                Me.Tampon1Ok.Text = chiffre3 / 100
            ElseIf (chiffre2 - chiffre1) = -3 Then
                Me.Tampon1Ok.Text = chiffre3 / 1000
            ElseIf (chiffre2 - chiffre1) = -4 Then
                Me.Tampon1Ok.Text = chiffre3 / 10000
            ElseIf (chiffre2 - chiffre1) = -5 Then
                ' Only the -5 step uses the fixed format here; for example, 3 ml to hl gives
                ' "0.00003".
                Me.Tampon1Ok.Text = (chiffre3 / 100000).ToString("0.######")
            ElseIf (chiffre2 - chiffre1) = 0 Then
                Me.Tampon1Ok.Text = chiffre3 / 1
            End If

            ' The same reuse of chiffre1 and chiffre3 applies, so these lines must stay after the
            ' answer is computed.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            chiffre1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            chiffre3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count

            i = Int((((i) - 0) * Rnd()) + 0)
            y = Int((((y) - 0) * Rnd()) + 0)
            z = Int((((z) - 0) * Rnd()) + 0)
            chiffre1 = Int((((chiffre1) - 0) * Rnd()) + 0)
            x = Int((((x) - 0) * Rnd()) + 0)
            p = Int((((p) - 0) * Rnd()) + 0)
            chiffre3 = Int((((chiffre3) - 0) * Rnd()) + 0)
            n = Int((((n) - 0) * Rnd()) + 0)
            o = Int((((o) - 0) * Rnd()) + 0)
            q = Int((((q) - 0) * Rnd()) + 0)
            r = Int((((r) - 0) * Rnd()) + 0)
            u = Int((((u) - 0) * Rnd()) + 0)

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(chiffre1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(chiffre3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)

            Nom = ListView16.Items(u)

            ' The capacity question is built from the same template columns as the other two
            ' levels.
            Me.OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            ' Capacity questions hide Reponse2 and leave Reponse as the only input box; Reponse2's
            ' text is still cleared below.
            Me.Reponse2.Visible = False
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True
            Me.NiveauFait.Enabled = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
            Me.Reponse2.Text = ""
            Me.Reponse2Ok.Text = ""

        End If

    End Sub

End Class
