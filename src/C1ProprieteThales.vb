''' <summary>
''' Runs a timed drill on Thales' theorem, with two question types chosen from TypeTriangle:
''' computing a distance, or deciding whether lines are parallel. TypeTriangle_SelectedIndexChanged
''' or BtnOperation_Click draws random lengths into the shared fields and fills the Dist labels.
''' They also write the expected answer into Tampon1Ok and the case number into Ordre, and restart
''' Timer1 from 180. BtnReponse_Click reveals the answer and loads a solution picture whose path
''' comes from the ListView rows Fill_TreeView built at Load from a pipe-separated file, then grades
''' Reponse against Tampon1Ok. Timer1_Tick counts Chrono down and locks the answer boxes at zero.
''' The form's controls hold the round's state, so every new question must reset the same controls.
''' </summary>
Public Class C1ProprieteThales

    'chemin lien
    Dim chemin As String

    ''' <summary>
    ''' Fallback path that Fill_TreeView uses when it is called with an empty path; field
    ''' initialisers run in declaration order, so it is built from whatever chemin holds at
    ''' construction.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    ''' <summary>
    ''' Read once, when the form is constructed; if the file is missing or unreadable the exception
    ''' escapes construction and the form is not created, unlike Fill_TreeView, which catches the
    ''' same failure.
    ''' </summary>
    Dim ChoixObjet As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")

    Dim cosa, cosb, cosc, sina, sinb, sinc, tana, tanb, tanc As Double
    ''' <summary>
    ''' Segment lengths of the current question, written by both question generators and kept
    ''' between questions; parallel-lines case 2 reads mn and bm before overwriting them, so it
    ''' starts from the previous question's values, which are 0 before any question has been drawn.
    ''' </summary>
    Dim ba, ac, bc, bm, mn, bn As Double
    ''' <summary>
    ''' Offset drawn in 2..11 for each question and added to drawn lengths so that AC exceeds MN and
    ''' BA exceeds BM; as a field it also keeps its value between questions.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem

    ''' <summary>
    ''' Setting SelectedIndex from -1 to 0 raises SelectedIndexChanged, which starts the countdown;
    ''' "Choix" draws no question, so it is stopped again.
    ''' </summary>
    Private Sub C1ProprieteThales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Fills ListView1 with the solution-picture table before any answer can be checked; the
        ' Boolean result is ignored, so a failed load leaves the list empty, and BtnReponse_Click
        ' then throws when it indexes a row.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt", "|")

        'rendre invisible
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        ' Masquer3 is shown here, but the SelectedIndex assignment below runs
        ' TypeTriangle_SelectedIndexChanged, which hides Masquer3 and Image1 again, so the state
        ' after Load is that handler's reset.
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

        Dim Choix As String = "Choix"
        Dim BouleAble As String = "Calcul de distance"
        ' This local shadows the form's Demonstration control inside Load only; the other
        ' handlers' Demonstration refers to the control.
        Dim Demonstration As String = "Démonstrations"
        'charger liste cas------------------
        TypeTriangle.Items.AddRange(New String() {Choix, BouleAble, Demonstration})
        TypeTriangle.SelectedIndex = 0
        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' Reads the file line by line, splits each line on the pipe and adds one ListViewItem per
    ''' line: the first field becomes the row text and the rest its subitems, so subitem 1, which
    ''' BtnReponse_Click uses as a picture path, is the second field. Returns True when reading
    ''' completes and False if anything throws; rows added before a failure stay in the list.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim a() As String

        Dim bRet As Boolean = False
        Dim item As ListViewItem

        Try
            Dim text As String = ""
            ' Len of Nothing is 0, so both an empty and a Nothing path fall back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is always replaced by the pipe, so callers cannot choose
            ' another one.
            sSeperator = "|"
            ' The reader is opened before the Exists test, so a missing file throws here and goes
            ' straight to the Catch, returning False with nothing added.
            Dim strR As New IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop; an empty line is
                ' still added, as a row with empty text and no subitems.
                Do
                    text = strR.ReadLine()
                    If Not text Is Nothing Then
                        ' For example, the line "a|b" gives {"a", "b"}, so the row text is "a" and
                        ' subitem 1 is "b".
                        a = text.Split(sSeperator)
                        item = New ListViewItem(a)
                        ListView1.Items.Add(item)
                    End If
                Loop Until text Is Nothing

                strR.Close()
            End If

            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Resets the question area, restarts the countdown at 180 and draws a random question of the
    ''' selected type. BtnOperation_Click repeats these steps, so any change to the question set has
    ''' to be made in both handlers.
    ''' </summary>
    Private Sub TypeTriangle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged

        'rendre invisible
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
        ' Chrono holds the remaining count as text; Timer1_Tick converts it to a number, subtracts
        ' one and stops at 0.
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

        ' Demonstration here is the form's control, hidden for each new question.
        Demonstration.Visible = False

        ' Distance questions: every case draws the same set of lengths and shows only three
        ' givens. The expected answer comes from the ratios MN/AC = BM/BA = BN/BC, is rounded to
        ' two decimals and gets the "cm" suffix.
        If TypeTriangle.SelectedIndex = 1 Then

            Dim choixCHOBJ As Integer
            Dim oC2 As Integer

            Randomize()
            ' Rnd returns a value in [0, 1), so Int(6 * Rnd()) lies in 0..5, one value per case
            ' below; Randomize first reseeds from the system timer.
            choixCHOBJ = Int(6 * (Rnd() + 0))
            oC2 = Int(10 * (Rnd() + 0)) + 2
            ' i lies in 2..11.
            i = Int(10 * (Rnd() + 0)) + 2

            If choixCHOBJ = 0 And TypeTriangle.SelectedIndex = 1 Then
                ' Example: i 3, mn 2 and bn 4 give AC 5 and BC 12, so the expected MN is 5*4/12 =
                ' 1.666…, stored as "1.67cm"; the MN label holds the separately drawn mn and stays
                ' hidden.
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance MN"  'titre
                ' Math.Round(x, 2) rounds midpoints to even, and ToString uses the current
                ' culture, so the expected text may use a comma as decimal separator;
                ' BtnReponse_Click compares the typed answer to this text exactly, unit included.
                Tampon1Ok.Text = Math.Round((ac * bn / bc), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                ' Ordre stores the case number as text; BtnReponse_Click reads it back to choose
                ' ListView row 0..5 for the solution picture.
                Ordre.Text = 0

            End If

            ' Uses BM/BA: i 3, mn 2 and bm 4 give AC 5 and BA 7, so MN = 5*4/7 ≈ 2.857 and the
            ' expected text is "2.86cm".
            If choixCHOBJ = 1 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance MN"  'titre
                Tampon1Ok.Text = Math.Round((ac * bm / ba), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 1

            End If

            ' Solves AC from MN and BA/BM: mn 2, bm 4 and i 3 give BA 7 and AC = 2*7/4 = 3.5,
            ' shown as "3.5cm" because ToString drops trailing zeros.
            If choixCHOBJ = 2 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance AC"  'titre
                Tampon1Ok.Text = Math.Round((mn * ba / bm), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If
            ' AC from MN and BC/BN: mn 2, bn 4 and i 3 give BC 12 and AC = 12*2/4 = 6, so the
            ' expected text is "6cm" with no decimals.
            If choixCHOBJ = 3 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance AC"  'titre
                Tampon1Ok.Text = Math.Round((bc * mn / bn), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 3

            End If

            ' BC = AC*BN/MN: mn 2 and i 3 give AC 5, and with bn 4 the expected text is "10cm".
            If choixCHOBJ = 4 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance BC"  'titre
                Tampon1Ok.Text = Math.Round((ac * bn / mn), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 4

            End If

            ' BC = BA*BN/BM, using only the segments on the B side as givens.
            If choixCHOBJ = 5 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance BC"  'titre
                Tampon1Ok.Text = Math.Round((ba * bn / bm), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = False
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 5
            End If
        End If

        ' Parallel-lines questions: Int(4 * Rnd()) picks a case in 0..3, and the expected answer
        ' is the text "oui" or "non", compared exactly, so the case and spacing of the typed
        ' answer matter.
        If TypeTriangle.SelectedIndex = 2 Then

            Dim choixCHOBJ As Integer
            Dim oC2 As Integer

            Randomize()
            choixCHOBJ = Int(4 * (Rnd() + 0))
            oC2 = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            If choixCHOBJ = 0 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                ' bn lies in 1..mn. Equal ratios would need bn*(mn+i) = mn*(bn+i+5), that is bn =
                ' mn + 5*mn/i, which is more than mn, so BN/BC never equals MN/AC and "non" always
                ' holds; for example mn 2, i 3 and bn 1 give 1/9 against 2/5.
                bn = Int(mn * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?" 'titre
                Tampon1Ok.Text = "non" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 0

            End If

            If choixCHOBJ = 1 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bc = ac * i
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i
                ' BN is derived from the other three so that BN/BC = MN/AC; BC is a multiple of AC,
                ' so BN is exact. Example: MN 2, AC 5, i 3, BC 15 gives BN = 6, and 6/15 = 0.4 = 2/5.
                bn = Math.Round((mn * bc / ac), 2)

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?"  'titre
                Tampon1Ok.Text = "oui" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 1

            End If

            If choixCHOBJ = 2 And TypeTriangle.SelectedIndex = 2 Then
                ' Only bn is drawn here. ba uses bm before bm is reassigned two lines below; then
                ' bm and mn are recomputed as BN*BA/BC and AC*BN/BC, so both ratios equal BN/BC up
                ' to rounding. Example: held mn 2 and bm 5, i 3 and bn 4 give AC 5, BC 12, BA 8,
                ' BM 2.67 and MN 1.67.
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                ba = bm + i
                bm = Math.Round((bn * ba / bc), 2)
                mn = Math.Round((ac * bn / bc), 2)

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?"
                Tampon1Ok.Text = "oui" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If
            If choixCHOBJ = 3 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                ' BC and BA are scaled by AC/MN instead of coming from bn and bm, so BN/BC =
                ' (MN/AC)*bn/(bn+i), and since bn/(bn+i) is below 1 the ratios differ. Example: mn
                ' 2, i 3 and bn 4 give AC 5, BC 17.5 and BA 43.75, so BN/BC ≈ 0.23 against MN/AC =
                ' 0.4.
                bc = Math.Round((ac * (bn + i) / mn), 2)
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = Math.Round((bc * ac / mn), 2)

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?"
                Tampon1Ok.Text = "non" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 3

            End If

        End If

    End Sub

    ''' <summary>
    ''' Reveals the expected answer and the solution picture for the current case, then grades
    ''' Reponse against Tampon1Ok, stops Timer1 and disables both answer boxes whatever the result.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Image1.Visible = True
        ' The old picture is detached from Image1 before it is disposed, so the control never
        ' holds a disposed image; Bitmap.FromFile keeps its file open until the image is disposed,
        ' so disposing also releases the file.
        Dim ancienneImage As Image = Image1.Image
        Image1.Image = Nothing
        If ancienneImage IsNot Nothing Then ancienneImage.Dispose()
        ReponseOk.Text = Tampon1Ok.Text
        ' Distance cases map one to one onto ListView rows 0..5, taking the path from each row's
        ' subitem 1. Ordre.Text is converted to a number for each comparison, and a list with
        ' fewer rows than the index needed throws here.
        If TypeTriangle.SelectedIndex = 1 Then

            If Ordre.Text = 0 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(0).SubItems(1).Text & "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(1).SubItems(1).Text & "")
            ElseIf Ordre.Text = 2 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(2).SubItems(1).Text & "")
            ElseIf Ordre.Text = 3 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(3).SubItems(1).Text & "")
            ElseIf Ordre.Text = 4 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(4).SubItems(1).Text & "")
            ElseIf Ordre.Text = 5 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(5).SubItems(1).Text & "")
            End If
        End If
        ' Parallel-lines cases 0, 1 and 2 all use row 6; case 3 loads no picture, so Image1 stays
        ' empty after the clearing above.
        If TypeTriangle.SelectedIndex = 2 Then
            If Ordre.Text = 0 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(6).SubItems(1).Text & "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(6).SubItems(1).Text & "")
            ElseIf Ordre.Text = 2 Then
                Image1.Image = Bitmap.FromFile("" & ListView1.Items(6).SubItems(1).Text & "")
            ElseIf Ordre.Text = 3 Then
            End If
        End If


        ' Exact, case-sensitive comparison: for distances the typed text must match the rounded
        ' value, the culture's separator and the "cm" suffix, e.g. "1.67cm" rather than "1.67".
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

        ' This is the complement of the test above, so exactly one result is shown. Both results
        ' disable the answer boxes, so only a new question re-enables them.
        If Reponse.Text <> Tampon1Ok.Text Then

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
    ''' Draws the next question of the selected type with the same reset and generation steps as
    ''' TypeTriangle_SelectedIndexChanged; with index 0 it only resets the form and starts the
    ''' countdown, because neither question block runs.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

        'rendre invisible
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

        If TypeTriangle.SelectedIndex = 1 Then

            Dim choixCHOBJ As Integer
            Dim oC2 As Integer

            Randomize()
            ' Same draws as the other generator: six distance cases and an offset i in 2..11.
            choixCHOBJ = Int(6 * (Rnd() + 0))
            oC2 = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            If choixCHOBJ = 0 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance MN"  'titre
                ' Same rule as above: with AC 5, BN 4 and BC 12 the expected text is "1.67cm".
                Tampon1Ok.Text = Math.Round((ac * bn / bc), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 0

            End If

            If choixCHOBJ = 1 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance MN"  'titre
                Tampon1Ok.Text = Math.Round((ac * bm / ba), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 1

            End If

            If choixCHOBJ = 2 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance AC"  'titre
                Tampon1Ok.Text = Math.Round((mn * ba / bm), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If
            If choixCHOBJ = 3 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance AC"  'titre
                Tampon1Ok.Text = Math.Round((bc * mn / bn), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 3

            End If

            If choixCHOBJ = 4 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance BC"  'titre
                Tampon1Ok.Text = Math.Round((ac * bn / mn), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 4

            End If

            If choixCHOBJ = 5 And TypeTriangle.SelectedIndex = 1 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Calcule la distance BC"  'titre
                Tampon1Ok.Text = Math.Round((ba * bn / bm), 2).ToString & "cm" ' resultat de Ok

                DistMN.Visible = False
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 5
            End If
        End If

        If TypeTriangle.SelectedIndex = 2 Then

            Dim choixCHOBJ As Integer
            Dim oC2 As Integer

            Randomize()
            choixCHOBJ = Int(4 * (Rnd() + 0))
            oC2 = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            If choixCHOBJ = 0 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                ' bn at most mn again guarantees unequal ratios, so "non" is always correct here.
                bn = Int(mn * (Rnd() + 0)) + 1
                bc = bn + i + 5
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?" 'titre
                Tampon1Ok.Text = "non" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 0

            End If

            If choixCHOBJ = 1 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bc = ac * i
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i
                bn = Math.Round((mn * bc / ac), 2)

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?"  'titre
                Tampon1Ok.Text = "oui" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 1

            End If

            If choixCHOBJ = 2 And TypeTriangle.SelectedIndex = 2 Then
                ' mn and bm still hold the previous question's values, or 0 before any has been
                ' drawn; ba is built from bm before bm is recomputed below.
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                ba = bm + i
                bm = Math.Round((bn * ba / bc), 2)
                mn = Math.Round((ac * bn / bc), 2)

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?"
                Tampon1Ok.Text = "oui" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If
            If choixCHOBJ = 3 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = Math.Round((ac * (bn + i) / mn), 2)
                bm = Int(10 * (Rnd() + 0)) + 1
                ' BA is scaled by AC/MN like BC above, so the answer stays "non".
                ba = Math.Round((bc * ac / mn), 2)

                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm

                Enoncer.Text = "Les droites (MN) et (AC) sont-elles parallèles?"
                Tampon1Ok.Text = "non" ' resultat de Ok

                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 3

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs once per tick while a question is open: at 0 it stops the timer, shows the failure
    ''' picture and the time-up label and disables the answer boxes, leaving the buttons as they
    ''' are.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Relies on Visual Basic converting the text to a number and back; non-numeric text in
        ' Chrono would raise an InvalidCastException.
        Chrono.Text -= 1 '--secondes
        ' The equality test fires once, when the count reaches zero; Timer1 only starts again with
        ' a new question.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            'arret automatique
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

        End If

    End Sub

End Class
