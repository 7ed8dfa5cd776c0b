' Runs a timed right-triangle exercise on a Windows form. The user picks a question type in
' TypeTriangle, and a random triangle ABC with its right angle at A (BC is the hypotenuse) is
' drawn, its sides are shown, and the expected answer is kept as text in Tampon1Ok. Fill_TreeView
' first loads ImageFormule.txt into ListView1, one row per line, and BtnReponse_Click later uses
' the first field of a fixed row as the path of the formula image to display. Ordre.Text records
' which variant was drawn and is the only link between drawing a question and picking its image.
' Timer1 counts Chrono down from 180 and locks the answer fields at zero.
Imports System.IO
Public Class C1TriangleRectangleTrigo

    ''' <summary>
    ''' Base folder put in front of every ImageFormule.txt path built below; nothing in this class
    ''' assigns it, so every path uses its initial value.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Computed once, when the field is initialised; Fill_TreeView falls back to it only when it
    ''' receives an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    ''' <summary>
    ''' File.ReadAllLines runs while the form is being constructed, before Load, so a missing or
    ''' unreadable ImageFormule.txt raises an exception at construction and never reaches the Try in
    ''' Fill_TreeView.
    ''' </summary>
    Dim ChoixObjet() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")
    Dim cosa, cosb, cosc As Double
    Dim sina, sinb, sinc As Double
    Dim tana, tanb, tanc As Double
    ''' <summary>
    ''' Sides of the current triangle, shared by both question generators and by BtnReponse_Click,
    ''' which builds the Pythagoras line from them; they keep the values of the last question drawn
    ''' until a new one overwrites them.
    ''' </summary>
    Dim ab, ac, bc As Double
    Dim haut2 As Double
    Dim i, y As Integer
    Dim item1, item2 As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' Puts the form in its neutral state: result images and texts hidden, answer fields empty and
    ''' enabled, formula rows loaded, and the question list filled with "Choix" first.
    ''' </summary>
    Private Sub C1TriangleRectangleTrigo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title comes from the assembly name, not from the question type.
        Me.Text = My.Application.Info.AssemblyName
        ' This must run before any answer is checked, because BtnReponse_Click reads rows 0 to 9
        ' of ListView1 by position.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True   'Activer les zones de réponse
        Reponse2.Enabled = True
        ReponseOk.Text = "" 'Nettoyage des champs
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""


        'Les champs de saisi du choix de la formule
        Dim [module] As String = "Choix"
        Dim distance As String = "Calcul de distance"
        Dim cosinus As String = "Calcul du Cosinus"
        Dim sinus As String = "Calcul du Sinus"
        Dim tangente As String = "Calcul de la tangente"
        Dim demon As String = "Démonstration"

        ' The order of these six entries fixes the SelectedIndex values 1 to 5 tested in the
        ' generators and in BtnReponse_Click; inserting or reordering an entry means changing
        ' every one of those tests and the ListView row numbers they use.
        TypeTriangle.Items.AddRange(New Object() {[module], distance, cosinus, sinus, tangente, demon})
        ' Going from -1 to 0 raises SelectedIndexChanged, which starts the 180-second countdown;
        ' "Choix" draws no question, so it is stopped again.
        TypeTriangle.SelectedIndex = 0 'Chosir Choix comme l'index par defaut
        Timer1.Stop()

    End Sub


    ''' <summary>
    ''' Returns False when opening or reading the file throws, since the Catch swallows the
    ''' exception, and True otherwise. On success ListView1 has one row per line of the file, its
    ''' columns being the line's fields split on "|".
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean


        Dim line As String
        Dim lines As String()
        Dim arrBuf As New ArrayList
        Dim fReturn As Boolean = False
        Dim lvItem As System.Windows.Forms.ListViewItem


        Try
            line = ""

            ' Only an empty path is swapped for textfile1; the default value in the signature is
            ' used only when a caller leaves the argument out.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator the caller passes, lines are always split on "|".
            sSeperator = "|"


            ' The reader is opened before the existence check, so a missing file throws here and
            ' ends in the Catch with a False result instead of reaching the If.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop; an empty line still produces a row, with one empty field.
                Do
                    line = objReader.ReadLine()
                    If Not line Is Nothing Then
                        lines = line.Split(CChar(sSeperator))

                        ' The first field becomes the row's Text, which is SubItems(0) and
                        ' therefore the image path read by BtnReponse_Click; any further fields
                        ' become extra columns.
                        lvItem = New System.Windows.Forms.ListViewItem(lines)
                        ListView1.Items.Add(lvItem)

                    End If
                Loop Until line Is Nothing
                objReader.Close()

            End If
            ' Reached only when nothing above threw, so True means the file was read through to
            ' its end.
            fReturn = True

        Catch ex As Exception

        End Try
        Return fReturn
    End Function

    ''' <summary>
    ''' Selecting any entry resets the display, restarts the countdown at 180 and draws a new
    ''' question for that type; index 0 ("Choix") draws nothing. BtnOperation_Click repeats the same
    ''' steps, so any change made here has to be mirrored there.
    ''' </summary>
    Private Sub TypeTriangle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged
        Image1.Visible = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False

        ' The question area starts with masquer1 and Masquer2 shown and Masquer3 hidden;
        ' BtnReponse_Click hides all three once an answer is checked.
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = False
        ' The countdown restarts with every new question, even when the previous one is still
        ' running.
        Timer1.Start()
        Chrono.Text = "180"

        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True  'Activer les zones de réponse
        Reponse2.Enabled = True
        TempsFini.Visible = False
        ReponseOk.Text = "" 'Nettoyage des champs
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""

        Demonstration.Visible = False


        If TypeTriangle.SelectedIndex = 1 Then
            Randomize() 'initialisation
            ' Rnd returns a value in [0, 1), so Int(3 * Rnd) is 0, 1 or 2, each picking one of the
            ' three sides to hide.
            Dim choix As Integer = Int(3 * (Rnd() + 0)) + 0
            ' nb lies between 2 and 11 and is added to a leg so that the hypotenuse is always
            ' longer than the given leg, which keeps the value under the square root positive.
            Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

            If choix = 0 And (TypeTriangle.SelectedIndex = 1) Then
                ' Both legs lie between 1 and 10; the hypotenuse is then sqrt(ab² + ac²) rounded
                ' to 2 decimals, e.g. ab = 3, ac = 4 gives bc = 5.
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 1
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)

                DistAB.Text = ab 'Inserer la valeur calcul dans le textbox
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calcule la distance BC"

                ' The expected answer is compared as text in BtnReponse_Click, so the user must
                ' type the number exactly as ToString writes it (the current culture's decimal
                ' separator) followed by "cm".
                Tampon1Ok.Text = bc.ToString + "cm"  'La valeur verifié juste

                ' The side being asked for is hidden so that only the two given sides show.
                DistBC.Visible = False
                DistAC.Visible = True
                DistAB.Visible = True

                ' Ordre records which variant was drawn; BtnReponse_Click maps 0, 1 and 2 to
                ' ListView rows 0, 1 and 2.
                Ordre.Text = 0

            ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 1) Then
                ac = Int(10 * (Rnd() + 0)) + 1
                ' The hypotenuse is the leg plus nb, e.g. ac = 3 and nb = 2 give bc = 5, and then
                ' ab = sqrt(25 − 9) = 4.
                bc = ac + nb
                ab = Math.Round(Math.Sqrt(bc * bc - ac * ac), 2)

                Enoncer.Text = "Calcule la distance AB"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Tampon1Ok.Text = ab.ToString + "cm"  'La valeur verifié juste

                DistAB.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True

                Ordre.Text = 1


            ElseIf choix = 2 And (TypeTriangle.SelectedIndex = 1) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                bc = ab + nb
                ' Same construction with AB given: ab = 6 and nb = 4 give bc = 10 and ac =
                ' sqrt(100 − 36) = 8.
                ac = Math.Round(Math.Sqrt(bc * bc - ab * ab), 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calcule la distance AC"

                Tampon1Ok.Text = ac.ToString + "cm"  'La valeur verifié juste

                DistAC.Visible = False
                DistBC.Visible = True
                DistAB.Visible = True

                Ordre.Text = 2

            End If


        End If

        'Calculer le Cosinius
        If TypeTriangle.SelectedIndex = 2 Then
            Randomize() 'initialisation
            ' Int(2 * Rnd) is 0 or 1, choosing angle B or angle C; the drawn nb is not used in
            ' this block.
            Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
            Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2
            tanc = Math.Round(ab / ac, 2)
            tanb = Math.Round(ac / ab, 2)


            If choix = 0 And (TypeTriangle.SelectedIndex = 2) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ' AC is drawn between 8 and 17 and AB between 1 and 10, so AC is usually the
                ' longer leg.
                ac = Int(10 * (Rnd() + 0)) + 8
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                ' With the right angle at A, cos B is the adjacent side AB over the hypotenuse BC:
                ' ab = 6, ac = 8, bc = 10 gives 0.6, stored as "0.6rad" when the culture uses a
                ' point.
                cosb = Math.Round(ab / bc, 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calcule Cos(B)"

                ' The expected text ends in "rad", so an answer typed without that suffix never
                ' matches.
                Tampon1Ok.Text = cosb.ToString + "rad"  'La valeur verifié juste
                ' For the cosine questions Ordre 0 and 1 select ListView rows 3 and 4.
                Ordre.Text = 0

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 2) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 8
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                ' cos C is the side adjacent to C, AC, over BC: with 6, 8, 10 this gives 0.8.
                cosc = Math.Round(ac / bc, 2)

                Enoncer.Text = "Calcule Cos(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Tampon1Ok.Text = cosc.ToString + "rad"  'La valeur verifié juste
                Ordre.Text = 1

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If

        End If

        'Calculer le Sinius
        If TypeTriangle.SelectedIndex = 3 Then
            Randomize() 'initialisation
            Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
            Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

            If choix = 0 And (TypeTriangle.SelectedIndex = 3) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 8
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                ' sin B is the side opposite B, AC, over BC: with ab = 6, ac = 8, bc = 10 this
                ' gives 0.8; rows 5 and 6 hold the sine formulas.
                sinb = Math.Round(ac / bc, 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calcule Sin(B)"

                Tampon1Ok.Text = sinb.ToString + "rad"  'La valeur verifié juste
                Ordre.Text = 0

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 3) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 8
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                ' sin C is the side opposite C, AB, over BC: with 6, 8, 10 this gives 0.6.
                sinc = Math.Round(ab / bc, 2)

                Enoncer.Text = "Calcule Sin(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Tampon1Ok.Text = sinc.ToString + "rad"  'La valeur verifié juste
                Ordre.Text = 1

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If

        End If

        If TypeTriangle.SelectedIndex = 4 Then
            Randomize() 'initialisation
            Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
            Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

            If choix = 0 And (TypeTriangle.SelectedIndex = 4) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 8
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                ' tan B is opposite over adjacent, AC / AB: ab = 6, ac = 8 gives 1.33 after
                ' rounding to 2 decimals; rows 7 and 8 hold the tangent formulas.
                tanb = Math.Round(ac / ab, 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calcule Tan(B)"

                Tampon1Ok.Text = tanb.ToString + "rad"  'La valeur verifié juste
                Ordre.Text = 0

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 4) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 8
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                ' tan C is AB / AC: with 6 and 8 this gives 0.75.
                tanc = Math.Round(ab / ac, 2)

                Enoncer.Text = "Calcule Tan(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Tampon1Ok.Text = tanc.ToString + "rad"  'La valeur verifié juste
                Ordre.Text = 1

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If

        End If

        If TypeTriangle.SelectedIndex = 5 Then
            Randomize() 'initialisation
            Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
            Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

            If choix = 0 And (TypeTriangle.SelectedIndex = 5) Then
                ab = Int(10 * (Rnd() + 0)) + 1
                ac = Int(10 * (Rnd() + 0)) + 8
                ' Because bc is computed from ab and ac, this triangle is right-angled by
                ' construction and the expected answer is "oui", even though bc is rounded, e.g.
                ' ab = 1, ac = 8 gives bc = 8.06.
                bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                tanb = Math.Round(ac / ab, 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Le triangle ABC est-il rectangle?"

                ' The yes/no answers carry no unit, so the user types exactly "oui" or "non".
                Tampon1Ok.Text = "oui"  'La valeur verifié juste
                Ordre.Text = 0

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 5) Then
                ' The three sides are drawn independently: ab and ac are 10 to 19, bc is 20 to 29.
                ' Where they would make a right angle (12, 16, 20), bc goes up by 1.
                ab = Int(10 * (Rnd() + 0)) + 10
                ac = Int(10 * (Rnd() + 0)) + 10
                bc = Int(10 * (Rnd() + 0)) + 20
                If ab ^ 2 + ac ^ 2 = bc ^ 2 Then bc = bc + 1
                tanc = Math.Round(ab / ac, 2)

                Enoncer.Text = "Le triangle ABC est-il rectangle?"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Tampon1Ok.Text = "non"  'La valeur verifié juste
                Ordre.Text = 1

                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows the worked solution and judges the answer in one click: it copies the expected text
    ''' into ReponseOk, loads the formula image for the current type and variant, then compares
    ''' Reponse.Text with Tampon1Ok.Text. Both outcomes stop the timer and disable the answer
    ''' fields, so another question needs BtnOperation or a new selection.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Image1.Visible = True
        ' The correct answer is revealed whether or not the user's answer matches.
        ReponseOk.Text = Tampon1Ok.Text

        ' Nothing is loaded while "Choix" is selected; the previous content of Image1 stays.
        If TypeTriangle.SelectedIndex = 1 Then
            ' Ordre.Text is a string compared with a number, which relies on Visual Basic's
            ' implicit conversion of the text.
            If Ordre.Text = 0 Then  'Insertion des formules (opérateurs maths, texte
                ' The first field of the chosen row is used as a file path; Bitmap.FromFile throws
                ' if that file does not exist or the row is missing, for instance when
                ' Fill_TreeView returned False.
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(0).SubItems.Item(0).Text + "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(1).SubItems.Item(0).Text + "")
            ElseIf Ordre.Text = 2 Then
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(2).SubItems.Item(0).Text + "")
            End If

        End If

        If TypeTriangle.SelectedIndex = 2 Then
            If Ordre.Text = 0 Then  'Insertion des formules (opérateurs maths, texte
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(3).SubItems.Item(0).Text + "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(4).SubItems.Item(0).Text + "")
            End If

        End If

        If TypeTriangle.SelectedIndex = 3 Then
            If Ordre.Text = 0 Then  'Insertion des formules (opérateurs maths, texte
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(5).SubItems.Item(0).Text + "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(6).SubItems.Item(0).Text + "")

            End If

        End If

        If TypeTriangle.SelectedIndex = 4 Then
            If Ordre.Text = 0 Then  'Insertion des formules (opérateurs maths, texte
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(7).SubItems.Item(0).Text + "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(8).SubItems.Item(0).Text + "")

            End If

        End If

        ' Both variants of the right-angle question share row 9; only the Demonstration line
        ' differs.
        If TypeTriangle.SelectedIndex = 5 Then
            Demonstration.Visible = True

            If Ordre.Text = 0 Then  'Insertion des formules (opérateurs maths, texte
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(9).SubItems.Item(0).Text + "")

                ' Builds the Pythagoras equality from the current sides, e.g. "6² + 8² = 10²";
                ' with a rounded hypotenuse it reads like "1² + 8² = 8.06²".
                Demonstration.Text = ab & "² + " & ac & "² = " & bc & "²"

            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Bitmap.FromFile("" + ListView1.Items.Item(9).SubItems.Item(0).Text + "")
                ' In the "non" variant the sides are unrelated integers, e.g. "12² + 15² ≠ 24²".
                Demonstration.Text = ab & "² + " & ac & "² ≠ " & bc & "²"

            End If

        End If


        ' Exact, case-sensitive text comparison, including the unit suffix; "5" does not match
        ' "5cm", and neither do extra spaces.
        If Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = False
            Reponse2.Enabled = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = False
            Masquer2.Visible = False
            Masquer3.Visible = False


        End If

        ' Written as the opposite test rather than an Else; exactly one of the two blocks runs for
        ' any input.
        If Not (Reponse.Text = Tampon1Ok.Text) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False


            masquer1.Visible = False
            Masquer2.Visible = False
            Masquer3.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Draws a new question of the type already selected, using the same reset and the same
    ''' generators as TypeTriangle_SelectedIndexChanged; with "Choix" selected it only resets the
    ''' display and restarts the countdown.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
            Image1.Visible = False
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            Timer1.Start()
            Chrono.Text = "180"

            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True  'Activer les zones de réponse
            Reponse2.Enabled = True
            TempsFini.Visible = False
            ReponseOk.Text = "" 'Nettoyage des champs
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            Demonstration.Visible = False


            ' The generators below repeat the ones in TypeTriangle_SelectedIndexChanged; side
            ' ranges, Ordre values and answer formats must stay identical in both so that
            ' BtnReponse_Click finds the right row.
            If TypeTriangle.SelectedIndex = 1 Then
                Randomize() 'initialisation
                Dim choix As Integer = Int(3 * (Rnd() + 0)) + 0
                Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

                If choix = 0 And (TypeTriangle.SelectedIndex = 1) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 1
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)

                    DistAB.Text = ab 'Inserer la valeur calcul dans le textbox
                    DistAC.Text = ac
                    DistBC.Text = bc
                    Enoncer.Text = "Calcule la distance BC"

                    Tampon1Ok.Text = bc.ToString + "cm"  'La valeur verifié juste

                    DistBC.Visible = False
                    DistAC.Visible = True
                    DistAB.Visible = True

                    Ordre.Text = 0

                ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 1) Then
                    ac = Int(10 * (Rnd() + 0)) + 1
                    bc = ac + nb
                    ' As above: the hypotenuse is ac + nb, so the square root is always taken of a
                    ' positive number.
                    ab = Math.Round(Math.Sqrt(bc * bc - ac * ac), 2)

                    Enoncer.Text = "Calcule la distance AB"
                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc

                    Tampon1Ok.Text = ab.ToString + "cm"  'La valeur verifié juste

                    DistAB.Visible = False
                    DistAC.Visible = True
                    DistBC.Visible = True

                    Ordre.Text = 1


                ElseIf choix = 2 And (TypeTriangle.SelectedIndex = 1) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    bc = ab + nb
                    ' ab between 1 and 10 plus nb between 2 and 11 puts bc between 3 and 21.
                    ac = Math.Round(Math.Sqrt(bc * bc - ab * ab), 2)

                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc
                    Enoncer.Text = "Calcule la distance AC"

                    Tampon1Ok.Text = ac.ToString + "cm"  'La valeur verifié juste

                    DistAC.Visible = False
                    DistBC.Visible = True
                    DistAB.Visible = True

                    Ordre.Text = 2

                End If


            End If

            'Calculer le Cosinius
            If TypeTriangle.SelectedIndex = 2 Then
                Randomize() 'initialisation
                Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
                Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2
                tanc = Math.Round(ab / ac, 2)
                tanb = Math.Round(ac / ab, 2)


                If choix = 0 And (TypeTriangle.SelectedIndex = 2) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    cosb = Math.Round(ab / bc, 2)

                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc
                    Enoncer.Text = "Calcule Cos(B)"

                    Tampon1Ok.Text = cosb.ToString + "rad"  'La valeur verifié juste
                    Ordre.Text = 0

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True

                ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 2) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    cosc = Math.Round(ac / bc, 2)

                    Enoncer.Text = "Calcule Cos(C)"
                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc

                    Tampon1Ok.Text = cosc.ToString + "rad"  'La valeur verifié juste
                    Ordre.Text = 1

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True
                End If

            End If

            'Calculer le Sinius
            If TypeTriangle.SelectedIndex = 3 Then
                Randomize() 'initialisation
                Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
                Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

                If choix = 0 And (TypeTriangle.SelectedIndex = 3) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    sinb = Math.Round(ac / bc, 2)

                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc
                    Enoncer.Text = "Calcule Sin(B)"

                    Tampon1Ok.Text = sinb.ToString + "rad"  'La valeur verifié juste
                    Ordre.Text = 0

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True

                ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 3) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    sinc = Math.Round(ab / bc, 2)

                    Enoncer.Text = "Calcule Sin(C)"
                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc

                    Tampon1Ok.Text = sinc.ToString + "rad"  'La valeur verifié juste
                    Ordre.Text = 1

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True
                End If

            End If

            If TypeTriangle.SelectedIndex = 4 Then
                Randomize() 'initialisation
                Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
                Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

                If choix = 0 And (TypeTriangle.SelectedIndex = 4) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    tanb = Math.Round(ac / ab, 2)

                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc
                    Enoncer.Text = "Calcule Tan(B)"

                    Tampon1Ok.Text = tanb.ToString + "rad"  'La valeur verifié juste
                    Ordre.Text = 0

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True

                ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 4) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    tanc = Math.Round(ab / ac, 2)

                    Enoncer.Text = "Calcule Tan(C)"
                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc

                    Tampon1Ok.Text = tanc.ToString + "rad"  'La valeur verifié juste
                    Ordre.Text = 1

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True
                End If

            End If

            ' Variant 0 builds a right triangle and expects "oui"; variant 1 builds three
            ' unrelated sides and expects "non".
            If TypeTriangle.SelectedIndex = 5 Then
                Randomize() 'initialisation
                Dim choix As Integer = Int(2 * (Rnd() + 0)) + 0
                Dim nb As Integer = Int(10 * (Rnd() + 0)) + 2

                If choix = 0 And (TypeTriangle.SelectedIndex = 5) Then
                    ab = Int(10 * (Rnd() + 0)) + 1
                    ac = Int(10 * (Rnd() + 0)) + 8
                    bc = Math.Round(Math.Sqrt(ab * ab + ac * ac), 2)
                    tanb = Math.Round(ac / ab, 2)

                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc
                    Enoncer.Text = "Le triangle ABC est-il rectangle?"

                    Tampon1Ok.Text = "oui"  'La valeur verifié juste
                    Ordre.Text = 0

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True

                ElseIf choix = 1 And (TypeTriangle.SelectedIndex = 5) Then
                    ab = Int(10 * (Rnd() + 0)) + 10
                    ac = Int(10 * (Rnd() + 0)) + 10
                    bc = Int(10 * (Rnd() + 0)) + 20
                    ' The smallest possible bc is 20, so the equality can only hold for a
                    ' Pythagorean triple scaled into these ranges; raising bc by 1 breaks it, and
                    ' 21 is never the hypotenuse of a triple with both legs between 10 and 19.
                    If ab ^ 2 + ac ^ 2 = bc ^ 2 Then bc = bc + 1
                    tanc = Math.Round(ab / ac, 2)

                    Enoncer.Text = "Le triangle ABC est-il rectangle?"
                    DistAB.Text = ab
                    DistAC.Text = ac
                    DistBC.Text = bc

                    Tampon1Ok.Text = "non"  'La valeur verifié juste
                    Ordre.Text = 1

                    DistAC.Visible = True
                    DistBC.Visible = True
                    DistAB.Visible = True
                End If

            End If
    End Sub

    ''' <summary>
    ''' Each tick takes one from the number shown in Chrono; when it reaches 0 the question counts
    ''' as failed and no further answer can be typed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decreased and written back as text, so it must
        ' always hold a number; both question starters reset it to "180".
        Chrono.Text -= 1

        ' The test is for exactly 0; BtnReponse_Click stops the timer earlier, so after an answer
        ' the count stays where it was.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            ' BtnReponse stays visible and enabled, so the correct answer and its formula can
            ' still be revealed after the time runs out.
            Reponse.Enabled = False   'Deactiver les zones de réponse
            Reponse2.Enabled = False

        End If
    End Sub
End Class
