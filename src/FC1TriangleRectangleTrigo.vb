' Generates right-triangle exercises from random integer sides, with BC as the hypotenuse and AB
' and AC as the legs. Each exercise asks for a missing side, a cosine, a sine, a tangent, or
' whether the triangle is right-angled. Changing the TypeTriangle selection and clicking
' BtnOperation both draw an exercise through the same steps: they store the expected answer text
' in Tampon1Ok and the drawn variant (0, 1 or 2) in Ordre, and restart a 180-second countdown held
' in Chrono. BtnReponse later reads those two labels to reveal the answer and pick a formula image
' from the ListView1 rows loaded at start-up, then grades the typed answer by exact text match.
' Timer1 counts Chrono down and locks the answer boxes at zero.
Imports System.IO

Public Class FC1TriangleRectangleTrigo
    ''' <summary>
    ''' chemin is only read here, as the prefix of the formula-file path, and the field initializers
    ''' below use it while the form instance is being built, before Load runs.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' textfile1 is the path Fill_TreeView falls back to when it is handed an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    ''' <summary>
    ''' The file is read again here, eagerly, during construction; File.ReadAllLines throws if it
    ''' cannot read the file, and an exception in a field initializer propagates out of the form's
    ''' constructor.
    ''' </summary>
    Dim ChoixObjet() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")
    ''' <summary>
    ''' The trigonometric fields keep the ratios of the latest exercise, rounded to 2 decimals; the
    ''' one matching the question is copied into Tampon1Ok as the expected answer.
    ''' </summary>
    Dim cosa, cosb, cosc As Double
    Dim sina, sinb, sinc As Double
    Dim tana, tanb, tanc As Double
    ''' <summary>
    ''' ab, ac and bc hold the side lengths of the exercise on screen; BtnReponse reads them to
    ''' write the demonstration text, so they must not change between drawing and answering.
    ''' </summary>
    Dim ab, ac, bc As Double
    Dim haut2 As Double
    Dim i, y As Integer
    ''' <summary>
    ''' Fill_TreeView reassigns item1 to a new ListViewItem for each line it adds.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem

    ''' <summary>
    ''' Hides every feedback control, loads the formula rows into ListView1 and fills TypeTriangle
    ''' with the six modes whose indexes 0 to 5 every other handler branches on.
    ''' </summary>
    Private Sub FC1TriangleRectangleTrigo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' BtnReponse addresses these rows by position (0 to 9), so the line order of the file
        ' decides which image each exercise shows.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt", "|")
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
        Reponse.Enabled = True
        Reponse2.Enabled = True
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""


        ' The order of these strings fixes the SelectedIndex values: 0 is the placeholder with no
        ' exercise, 1 distances, 2 cosine, 3 sine, 4 tangent and 5 the right-angle check.
        Dim items1 As String = "Choice"
        Dim items2 As String = "Calculation of distance"
        Dim items3 As String = "Calculation of Cosinus"
        Dim items4 As String = "Calculation of Sinus"
        Dim items5 As String = "Calculation of the tangent"
        Dim items6 As String = "Demonstration"
        TypeTriangle.Items.AddRange(New Object() {items1, items2, items3, items4, items5, items6})
        ' The index changes from -1 to 0 here, which raises SelectedIndexChanged. That starts the
        ' 180 s countdown, stopped again as no exercise has been drawn yet.
        TypeTriangle.SelectedIndex = 0
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Loads a separator-delimited text file into ListView1 in detail view, one row per line, with
    ''' the first field of a line in SubItems(0) and the rest as further columns. It returns True
    ''' only when no exception occurs; any exception is swallowed, so the caller gets False and
    ''' keeps whatever rows were already added.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\QuaviFen\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ar_List As New ArrayList
        Dim bOK As Boolean = False
        Try
            Dim sLine As String = ""
            Dim arrText() As String

            ' The optional default applies only when the argument is omitted; an explicitly empty
            ' path is replaced by textfile1 here.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is overwritten, so every call splits on "|" whatever was
            ' passed.
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop.
                Do
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Empty fields between adjacent separators are kept, so column positions
                        ' stay fixed; e.g. "x||z" gives the three columns x, an empty one, and z.
                        arrText = sLine.Split(sSeperator)
                        item1 = New ListViewItem(arrText)
                        ListView1.Items.Add(item1)
                    End If
                Loop Until sLine Is Nothing

                objReader.Close()
            End If
            bOK = True

        Catch ex As Exception

        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Hides the feedback controls, restarts the countdown and draws a new exercise for the
    ''' selected mode. With the placeholder index 0 it draws nothing but still starts the timer.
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
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = False

        ' Timer1_Tick counts down from the "180" written into Chrono just after the timer starts.
        Timer1.Start()
        Chrono.Text = "180"
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        TempsFini.Visible = False

        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Demonstration.Visible = False

        ' In distance mode, Rnd returns a value in [0, 1), so Int(3 * Rnd()) is 0, 1 or 2 and
        ' picks which side is hidden, and Ttriangle is 2 to 11, the amount by which the hypotenuse
        ' exceeds the given leg.
        If TypeTriangle.SelectedIndex = 1 Then
            Dim choix As Integer
            Dim Ttriangle As Integer
            ' Randomize reseeds the generator from the system timer before each draw.
            Randomize()
            choix = Int(3 * Rnd())
            Ttriangle = Int(10 * Rnd()) + 2
            ' Both legs run from 1 to 10, and the hypotenuse comes from Pythagoras rounded to 2
            ' decimals; e.g. ab 3 and ac 4 give bc 5, while ab 1 and ac 1 give 1.41.
            If choix = 0 And TypeTriangle.SelectedIndex = 1 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 1
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Enoncer.Text = "Calculate the distance BC"
                ' The expected text is the rounded value, written with the current culture's
                ' decimal separator, followed directly by "cm", so for bc 5 only the typed answer
                ' "5cm" passes.
                Tampon1Ok.Text = bc.ToString + "cm"
                ' Only the side being asked for is hidden; its label still holds the value.
                DistBC.Visible = False
                DistAC.Visible = True
                DistAB.Visible = True
                ' BtnReponse reads Ordre to pick ListView1 row 0, 1 or 2 for this variant.
                Ordre.Text = 0
            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 1 Then
                ' bc = ac + Ttriangle keeps the hypotenuse longer than the given leg, so the
                ' square root is always real; e.g. ac 3 and Ttriangle 2 give bc 5 and ab = sqrt(25
                ' - 9) = 4.
                ac = Int(10 * Rnd()) + 1
                bc = ac + Ttriangle
                ab = Math.Sqrt(bc ^ 2 - ac ^ 2)
                ab = Math.Round(ab, 2)
                Enoncer.Text = "Calculate the distance AB"

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = ab.ToString + "cm"
                DistAB.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True
                Ordre.Text = 1
            ElseIf choix = 2 And TypeTriangle.SelectedIndex = 1 Then
                ' This mirrors the previous variant with AB as the given leg: ab 6 and Ttriangle 4
                ' give bc 10 and ac 8.
                ab = Int(10 * Rnd()) + 1
                bc = ab + Ttriangle
                ac = Math.Sqrt(bc ^ 2 - ab ^ 2)
                ac = Math.Round(ac, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate the distance AC"
                Tampon1Ok.Text = ac.ToString + "cm"
                DistAC.Visible = False
                DistBC.Visible = True
                DistAB.Visible = True
                Ordre.Text = 2

            End If
        End If

        ' In cosine mode, and likewise in the sine and tangent modes, ab runs from 1 to 10, ac
        ' from 8 to 17, and bc is their hypotenuse rounded to 2 decimals.
        If TypeTriangle.SelectedIndex = 2 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2
            tanc = ab / ac
            tanc = Math.Round(tanc, 2)
            tanb = ac / ab
            tanb = Math.Round(tanb, 2)

            If choix = 0 And TypeTriangle.SelectedIndex = 2 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                ' cos B is the adjacent leg AB over the already rounded hypotenuse; e.g. ab 6 and
                ' ac 8 give bc 10 and the expected text 0.6rad.
                cosb = ab / bc
                cosb = Math.Round(cosb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate Cos(B)"
                Tampon1Ok.Text = cosb.ToString + "rad"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 2 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                ' cos C is AC over BC; the same 6, 8, 10 sides give 0.8.
                cosc = ac / bc
                cosc = Math.Round(cosc, 2)
                Enoncer.Text = "Calculate Cos(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = cosc.ToString + "rad"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If


        If TypeTriangle.SelectedIndex = 3 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2

            If choix = 0 And TypeTriangle.SelectedIndex = 3 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                ' sin B is the opposite leg AC over BC, so for the same sides it equals cos C; 6,
                ' 8, 10 gives 0.8.
                sinb = ac / bc
                sinb = Math.Round(sinb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate Sin(B)"
                Tampon1Ok.Text = sinb.ToString + "rad"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 3 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                ' sin C is AB over BC and equals cos B for the same sides.
                sinc = ab / bc
                sinc = Math.Round(sinc, 2)
                Enoncer.Text = "Calculate Sin(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = sinc.ToString + "rad"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If


        If TypeTriangle.SelectedIndex = 4 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 4 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                ' tan B is AC over AB and is not bounded by 1: ab 1 and ac 17 give 17, while ab 10
                ' and ac 8 give 0.8.
                tanb = ac / ab
                tanb = Math.Round(tanb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate Tan(B)"
                Tampon1Ok.Text = tanb.ToString + "rad"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 4 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                ' tan C is AB over AC, the reciprocal of tan B before rounding; ab 6 and ac 8 give
                ' 0.75.
                tanc = ab / ac
                tanc = Math.Round(tanc, 2)
                Enoncer.Text = "Calculate Tan(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = tanc.ToString + "rad"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If
        ' In the right-angle check, variant 0 builds a real right triangle the same way as the
        ' trigonometry modes, so its expected answer is the literal "yes".
        If TypeTriangle.SelectedIndex = 5 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 5 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                tanb = ac / ab
                tanb = Math.Round(tanb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "The triangle ABC is it right-angled?"
                Tampon1Ok.Text = "yes"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 5 Then

                ' ab and ac run from 10 to 19 and bc from 20 to 29, drawn independently of each
                ' other; where they would make a right angle (12, 16, 20), bc goes up by 1. The
                ' expected answer is the literal "no".
                ab = Int(10 * Rnd()) + 10
                ac = Int(10 * Rnd()) + 10
                bc = Int(10 * Rnd()) + 20
                If ab ^ 2 + ac ^ 2 = bc ^ 2 Then bc = bc + 1
                tanc = ab / ac
                tanc = Math.Round(tanc, 2)
                Enoncer.Text = "The triangle ABC is it right-angled?"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = "no"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reveals the expected answer, shows the formula image for the current mode and variant, then
    ''' grades the typed answer. Grading compares the text exactly, including case, with
    ''' Tampon1Ok.Text, so "5 cm" or "5.0cm" fail against "5cm". Both outcomes stop the timer and
    ''' disable the answer boxes until a new exercise is drawn.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Image1.Visible = True
        ' ReponseOk shows the expected answer whether or not the typed one matches.
        ReponseOk.Text = Tampon1Ok.Text

        If TypeTriangle.SelectedIndex = 1 Then
            ' Comparing Ordre.Text with an Integer makes VB convert the label text to a number, so
            ' Ordre must hold the digit written by the last draw.
            If Ordre.Text = 0 Then
                ' Rows map to exercises by fixed position: mode 1 uses rows 0 to 2, mode 2 rows 3
                ' and 4, mode 3 rows 5 and 6, mode 4 rows 7 and 8, and mode 5 row 9 for both
                ' variants. Fewer than ten rows makes Items(n) throw ArgumentOutOfRangeException.
                RemplacerImage(Image1, "" & ListView1.Items(0).SubItems(0).Text & "")

            ElseIf Ordre.Text = 1 Then
                RemplacerImage(Image1, "" & ListView1.Items(1).SubItems(0).Text & "")

            ElseIf Ordre.Text = 2 Then
                RemplacerImage(Image1, "" & ListView1.Items(2).SubItems(0).Text & "")

            End If

        End If
        If TypeTriangle.SelectedIndex = 2 Then
            If Ordre.Text = 0 Then
                RemplacerImage(Image1, "" & ListView1.Items(3).SubItems(0).Text & "")

            ElseIf Ordre.Text = 1 Then
                RemplacerImage(Image1, "" & ListView1.Items(4).SubItems(0).Text & "")

            End If

        End If
        If TypeTriangle.SelectedIndex = 3 Then
            If Ordre.Text = 0 Then
                RemplacerImage(Image1, "" & ListView1.Items(5).SubItems(0).Text & "")

            ElseIf Ordre.Text = 1 Then
                RemplacerImage(Image1, "" & ListView1.Items(6).SubItems(0).Text & "")

            End If

        End If
        If TypeTriangle.SelectedIndex = 4 Then
            If Ordre.Text = 0 Then
                RemplacerImage(Image1, "" & ListView1.Items(7).SubItems(0).Text & "")

            ElseIf Ordre.Text = 1 Then
                RemplacerImage(Image1, "" & ListView1.Items(8).SubItems(0).Text & "")

            End If

        End If
        ' The demonstration writes out the Pythagoras relation for the current sides; e.g. ab 6,
        ' ac 8, bc 10 gives "6² + 8² = 10²", and ab 12, ac 15, bc 21 gives "12² + 15² ≠ 21²",
        ' since 369 is not 441.
        If TypeTriangle.SelectedIndex = 5 Then
            Demonstration.Visible = True
            If Ordre.Text = 0 Then
                RemplacerImage(Image1, "" & ListView1.Items(9).SubItems(0).Text & "")
                Demonstration.Text = ("" & ab & "² + " & ac & "² = " & bc & "²")
            ElseIf Ordre.Text = 1 Then
                RemplacerImage(Image1, "" & ListView1.Items(9).SubItems(0).Text & "")
                Demonstration.Text = ("" & ab & "² + " & ac & "² ≠ " & bc & "²")
            End If

        End If

        ' This condition and the next are complementary, so exactly one of the success and failure
        ' blocks runs on each click.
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
        ' On a wrong answer the boxes are also disabled, so the same exercise cannot be answered
        ' again.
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
    ''' Draws a new exercise in the mode already selected, with the same reset, countdown restart
    ''' and drawing steps as TypeTriangle_SelectedIndexChanged, and leaves the mode unchanged; with
    ''' the placeholder mode 0 it only resets the controls and starts the timer.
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
        Reponse.Enabled = True
        Reponse2.Enabled = True
        TempsFini.Visible = False

        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Demonstration.Visible = False

        ' choix picks the hidden side as in the selection handler; e.g. choix 2 with ab 5 and
        ' Ttriangle 8 gives bc 13 and ac = sqrt(169 - 25) = 12, expected "12cm".
        If TypeTriangle.SelectedIndex = 1 Then
            Dim choix As Integer
            Dim Ttriangle As Integer
            Randomize()
            choix = Int(3 * Rnd())
            Ttriangle = Int(10 * Rnd()) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 1 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 1
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc

                Enoncer.Text = "Calculate the distance BC"
                Tampon1Ok.Text = bc.ToString + "cm"
                DistBC.Visible = False
                DistAC.Visible = True
                DistAB.Visible = True
                Ordre.Text = 0
            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 1 Then
                ac = Int(10 * Rnd()) + 1
                bc = ac + Ttriangle
                ab = Math.Sqrt(bc ^ 2 - ac ^ 2)
                ab = Math.Round(ab, 2)
                Enoncer.Text = "Calculate the distance AB"

                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = ab.ToString + "cm"
                DistAB.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True
                Ordre.Text = 1
            ElseIf choix = 2 And TypeTriangle.SelectedIndex = 1 Then
                ab = Int(10 * Rnd()) + 1
                bc = ab + Ttriangle
                ac = Math.Sqrt(bc ^ 2 - ab ^ 2)
                ac = Math.Round(ac, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate the distance AC"
                Tampon1Ok.Text = ac.ToString + "cm"
                DistAC.Visible = False
                DistBC.Visible = True
                DistAB.Visible = True
                Ordre.Text = 2

            End If
        End If

        ' With ab 5 and ac 12, bc is 13, cos B = 5/13 rounds to 0.38 and cos C = 12/13 rounds to
        ' 0.92.
        If TypeTriangle.SelectedIndex = 2 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2
            tanc = ab / ac
            tanc = Math.Round(tanc, 2)
            tanb = ac / ab
            tanb = Math.Round(tanb, 2)

            If choix = 0 And TypeTriangle.SelectedIndex = 2 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                cosb = ab / bc
                cosb = Math.Round(cosb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate Cos(B)"
                Tampon1Ok.Text = cosb.ToString + "rad"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 2 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                cosc = ac / bc
                cosc = Math.Round(cosc, 2)
                Enoncer.Text = "Calculate Cos(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = cosc.ToString + "rad"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If


        ' For the same 5, 12, 13 sides, sin B = 12/13 rounds to 0.92 and sin C = 5/13 rounds to
        ' 0.38.
        If TypeTriangle.SelectedIndex = 3 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2

            If choix = 0 And TypeTriangle.SelectedIndex = 3 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                sinb = ac / bc
                sinb = Math.Round(sinb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate Sin(B)"
                Tampon1Ok.Text = sinb.ToString + "rad"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 3 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                sinc = ab / bc
                sinc = Math.Round(sinc, 2)
                Enoncer.Text = "Calculate Sin(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = sinc.ToString + "rad"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If


        ' For ab 5 and ac 12, tan B = 12/5 = 2.4 and tan C = 5/12 rounds to 0.42.
        If TypeTriangle.SelectedIndex = 4 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 4 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                tanb = ac / ab
                tanb = Math.Round(tanb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "Calculate Tan(B)"
                Tampon1Ok.Text = tanb.ToString + "rad"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 4 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                tanc = ab / ac
                tanc = Math.Round(tanc, 2)
                Enoncer.Text = "Calculate Tan(C)"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = tanc.ToString + "rad"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If
        ' The "yes" variant takes its sides from Pythagoras, so ab² + ac² equals bc² before bc is
        ' rounded.
        If TypeTriangle.SelectedIndex = 5 Then
            Dim choix As Integer
            Dim ang As Integer
            Randomize()
            choix = Int(2 * Rnd())
            ang = Int(10 * Rnd()) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 5 Then

                ab = Int(10 * Rnd()) + 1
                ac = Int(10 * Rnd()) + 8
                bc = Math.Sqrt(ab ^ 2 + ac ^ 2)
                bc = Math.Round(bc, 2)
                tanb = ac / ab
                tanb = Math.Round(tanb, 2)
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Enoncer.Text = "The triangle ABC is it right-angled?"
                Tampon1Ok.Text = "yes"
                Ordre.Text = 0
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True

            ElseIf choix = 1 And TypeTriangle.SelectedIndex = 5 Then

                ' Within these ranges the only right triangle is 12, 16, 20 in either leg order;
                ' the bump turns 400 = 400 into 400 ≠ 441, so the expected "no" holds for every
                ' draw.
                ab = Int(10 * Rnd()) + 10
                ac = Int(10 * Rnd()) + 10
                bc = Int(10 * Rnd()) + 20
                If ab ^ 2 + ac ^ 2 = bc ^ 2 Then bc = bc + 1
                tanc = ab / ac
                tanc = Math.Round(tanc, 2)
                Enoncer.Text = "The triangle ABC is it right-angled?"
                DistAB.Text = ab
                DistAC.Text = ac
                DistBC.Text = bc
                Tampon1Ok.Text = "no"
                Ordre.Text = 1
                DistAC.Visible = True
                DistBC.Visible = True
                DistAB.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Chrono.Text -= 1 converts the label text to a number, subtracts one and writes it back, so
    ''' the label is the only store of the remaining seconds. At zero the timer stops and the answer
    ''' boxes lock, while BtnReponse stays visible so the answer can still be revealed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' This comparison also converts the text to a number; starting from "180", it is reached
        ' on the 180th tick.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If
    End Sub
End Class
