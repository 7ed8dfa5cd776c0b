' Runs a timed Thales-theorem exercise. A pipe-separated text file is loaded into ListView1 as a
' list of pictures, then random segment lengths are drawn and the student is asked either for a
' missing length or whether (MN) and (AC) are parallel. The expected answer is kept as text in
' Tampon1Ok and the picture row in Ordre. BtnReponse compares the typed answer with Tampon1Ok and
' shows that row's picture. Changing TypeTriangle and clicking BtnOperation run identical
' generation code and restart the countdown that Timer1_Tick lowers. Class fields carry the last
' lengths between handlers.
Imports System.IO
Public Class FC1ProprieteThales
    ''' <summary>
    ''' Base folder put in front of every data path. Nothing is assigned to it in this class, and VB
    ''' string concatenation treats Nothing as an empty string, so the paths begin with a backslash
    ''' and resolve against the root of the current drive.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Fallback path that Fill_TreeView uses when it is given an empty path. It is built from
    ''' chemin when the form is constructed, before any handler runs.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    ''' <summary>
    ''' Field initializers run during construction, so this file must already exist when the form is
    ''' created. File.ReadAllLines throws if the file or its folder is absent, and the form cannot
    ''' be created.
    ''' </summary>
    Dim ChoixObjet() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")
    Dim cosa As Double, cosb As Double, cosc As Double
    Dim sina As Double, sinb As Double, sinc As Double
    Dim tana As Double, tanb As Double, tanc As Double
    ''' <summary>
    ''' Segment lengths named after their end points. Every question overwrites some or all of them,
    ''' and the six DistXX labels are filled from them.
    ''' </summary>
    Dim ba As Double, ac As Double, bc As Double, bm As Double
    Dim mn As Double, bn As Double
    ''' <summary>
    ''' i is the random offset shared by the length formulas of one question, drawn from 2 to 11.
    ''' </summary>
    Dim i As Integer, y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' Prepares the form once: it loads the picture index, puts every feedback control in its
    ''' hidden starting state and fills the exercise list.
    ''' </summary>
    Private Sub FC1ProprieteThales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        '//appel de la fonction avec affectation du nom du fichier, du séparateur de champ
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt", "|")

        ' Success, failure and timeout indicators start hidden and the masks start shown, so
        ' nothing about an answer is visible before a question is asked.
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

        ' The item order fixes the meaning of SelectedIndex in every handler below: 0 generates
        ' nothing, 1 a length calculation and 2 a parallel-lines question.
        Dim Reponse3 As String = "Choice"
        Dim Reponse4 As String = "Calculation of distance"
        Dim Reponse5 As String = "Demonstrations"
        TypeTriangle.Items.AddRange(New Object() {Reponse3, Reponse4, Reponse5})
        ' Setting the index after the items are added raises SelectedIndexChanged once, which
        ' starts the countdown; index 0 produces no question, so it is stopped again.
        TypeTriangle.SelectedIndex = 0
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Reads the text file line by line and adds one ListView1 row per line, with each
    ''' '|'-separated field becoming a column. BtnReponse later reads column 1 of a row as an image
    ''' path, so the line order of the file decides which picture each question shows. The function
    ''' returns True when reading finishes, or its default False if any exception is raised, since
    ''' the Catch is empty. Rows added before a failure stay in the list.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '//création de tableaux et de boucles nécessaires
        Dim tabDatas() As String
        Dim arAlLine As New ArrayList
        Dim objItem As ListViewItem
        Dim SR As System.IO.StreamReader
        Dim Line As String
        Try
            Line = ""

            ' An empty path falls back to textfile1, the same file the Load handler passes
            ' explicitly.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every call splits on '|' whatever the
            ' caller passes.
            sSeperator = "|"
            ' Opening the reader throws for a missing file. The Catch absorbs that, so the
            ' function returns False with no rows added.
            SR = New System.IO.StreamReader(sPath) '//lecture du fichier sPath

            '//si le fichier existe
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details '/// affiche les données dans un ensemble de colonnes...
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                '//....Lit toutes les données tant que la ligne du fichier n'est pas vide
                Do
                    ' ReadLine returns Nothing only at end of file. A blank line comes back as an
                    ' empty string and still adds a one-column row, which shifts the row numbers
                    ' BtnReponse relies on.
                    Line = SR.ReadLine '//vers la chaîne de caractère

                    If Line Is Nothing = False Then
                        ' Example: the line 'a|b' gives the fields 'a' and 'b', so the row text is
                        ' 'a' and SubItems(1).Text is 'b'.
                        tabDatas = Line.Split(sSeperator) '//extrait morceau par morceau (caractère par caractère à chaque fin de mot séparé par le caractère |) 
                        objItem = New ListViewItem(tabDatas) '//stocke la chaîne dans la collection 
                        ListView1.Items.Add(objItem) '//...puis la place dans la zone d'affichage
                    End If
                Loop While Line Is Nothing = False '//tant que la ligne n'est pas vide

                ' Releases the file handle. This line is reached only when no exception occurred
                ' while reading.
                SR.Close()
            End If

            ' Assigning to the function name sets the return value. Without it the caller would
            ' receive False even after a successful read.
            Fill_TreeView = True

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Starts a new question whenever the exercise type changes. It hides all feedback, restarts
    ''' the countdown at 180 and clears the answer boxes, then draws lengths and the expected answer
    ''' for the chosen type. BtnOperation_Click repeats these exact steps, so a change here normally
    ''' needs the same change there.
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
        ' Chrono is reset right after the timer starts, and the first tick only comes after the
        ' timer's interval, so Timer1_Tick always starts counting from 180.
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
        ' Length questions. Longueur1 picks one of six variants, each asking for MN, AC or BC from
        ' three shown lengths through the ratios BM/BA = BN/BC = MN/AC.
        If TypeTriangle.SelectedIndex = 1 Then
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(6 * Rnd()) is an integer from 0 to 5, one per
            ' variant below.
            Dim Longueur1 As Integer = Int(6 * (Rnd() + 0))
            Dim Longueur2 As Integer = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            ' Variant 0 shows AC, BC and BN and expects MN = AC × BN / BC. With i = 4, mn = 3 and
            ' bn = 2, ac = 7 and bc = 11, and 7 × 2 / 11 = 1.2727 rounds to 1.27, so Tampon1Ok
            ' holds '1.27cm'.
            If Longueur1 = 0 And TypeTriangle.SelectedIndex = 1 Then
                ' mn, bn and bm each lie in 1 to 10, so ac runs from 3 to 21, bc from 8 to 26 and
                ' ba from 3 to 21. No divisor used in the answer formulas can be zero.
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
                Enoncer.Text = "Calculate the distance MN"
                ' Math.Round keeps two decimals and rounds a midpoint to the even digit by
                ' default. ToString uses the current culture's decimal separator. The student must
                ' type the number in exactly this form, unit attached, for BtnReponse to accept
                ' it.
                Tampon1Ok.Text = Math.Round(ac * bn / bc, 2).ToString & "cm"
                ' The asked length's label is hidden, and so are labels the formula does not use,
                ' so only the three lengths the answer is built from appear.
                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                ' Ordre stores the variant as text. BtnReponse converts it back to a number to
                ' pick the ListView row, here row 0, whose picture is shown with the answer.
                Ordre.Text = 0
            End If

            ' Variant 1 shows AC, BA and BM and expects MN = AC × BM / BA. Example: i = 4, mn = 3
            ' and bm = 5 give ac = 7 and ba = 9, and 35 / 9 = 3.888… is stored as '3.89cm'.
            If Longueur1 = 1 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance MN"
                Tampon1Ok.Text = Math.Round(ac * bm / ba, 2).ToString & "cm"
                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 1
            End If

            ' Variant 2 asks for AC from MN, BA and BM as MN × BA / BM. With mn = 3, bm = 5 and ba
            ' = 9 this is 27 / 5 = 5.4, stored as '5.4cm' because ToString drops trailing zeros.
            If Longueur1 = 2 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance AC"
                Tampon1Ok.Text = Math.Round(mn * ba / bm, 2).ToString & "cm"
                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If

            ' Variant 3 asks for AC from MN, BC and BN as BC × MN / BN. With mn = 3, bn = 2 and bc
            ' = 11 this is 16.5, stored as '16.5cm'.
            If Longueur1 = 3 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance AC"
                Tampon1Ok.Text = Math.Round(bc * mn / bn, 2).ToString & "cm"
                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 3
            End If

            ' Variant 4 asks for BC from MN, AC and BN as AC × BN / MN.
            If Longueur1 = 4 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance BC"
                Tampon1Ok.Text = Math.Round(ac * bn / mn, 2).ToString & "cm"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 4
            End If

            ' Variant 5 asks for BC from BN, BA and BM as BA × BN / BM. It is the only length
            ' variant that hides both MN and AC.
            If Longueur1 = 5 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance BC"
                Tampon1Ok.Text = Math.Round(ba * bn / bm, 2).ToString & "cm"
                DistMN.Visible = False
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 5
            End If

        End If

        ' Parallel-lines questions. Longueur1 from 0 to 3 picks a variant whose expected answer is
        ' the literal 'yes' or 'no'. BtnReponse compares that text with the student's answer,
        ' respecting case.
        If TypeTriangle.SelectedIndex = 2 Then
            Randomize()
            Dim Longueur1 As Integer = Int(4 * (Rnd() + 0))
            Dim Longueur2 As Integer = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            ' Variant 0 shows MN, AC, BC and BN with no ratio forced between them. Example: mn = 3
            ' and i = 4 give ac = 7, and bn = 2 gives bc = 11. BN/BC = 2/11 differs from MN/AC =
            ' 3/7, which fits the answer 'no'.
            If Longueur1 = 0 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                ' Int(mn * Rnd()) + 1 draws bn from 1 to mn, so bn never exceeds mn here.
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
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "no"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 0
            End If

            If Longueur1 = 1 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                ' Example: mn = 3 and i = 4 give ac = 7 and bc = 28. The next lines then give bn =
                ' 3 × 28 / 7 = 12, and 12/28 reduces to 3/7.
                bc = ac * i
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i
                ' bn is set after bc and ac, so BN / BC equals MN / AC; BC is a multiple of AC, so
                ' BN is exact. That equality is what makes "yes" the expected answer here.
                bn = Math.Round(mn * bc / ac, 2)
                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "yes"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 1
            End If
            ' Variant 2 builds ac and ba from mn and bm as the fields hold them from the previous
            ' question. It then replaces bm and mn with BN × BA / BC and AC × BN / BC, so all
            ' three ratios agree to two decimals. Example: previous mn = 3 and bm = 5, with i = 4
            ' and bn = 2, give ac = 7, ba = 9 and bc = 11. Then bm becomes 1.64 and mn becomes
            ' 1.27.
            If Longueur1 = 2 And TypeTriangle.SelectedIndex = 2 Then
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                ba = bm + i
                bm = Math.Round(bn * ba / bc, 2)
                mn = Math.Round(ac * bn / bc, 2)
                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "yes"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If

            ' Variant 3 derives BC as AC × (BN + i) / MN and BA as BC × AC / MN, both rounded to
            ' two decimals. Example: mn = 3, i = 4 and bn = 2 give ac = 7, bc = 14 and ba = 32.67.
            ' Then BN/BC = 1/7 while MN/AC = 3/7.
            If Longueur1 = 3 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = Math.Round((ac * (bn + i) / mn), 2)
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = Math.Round((bc * ac) / mn, 2)
                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "no"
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
    ''' Checks the student's answer. It shows the expected answer in ReponseOk, loads the picture
    ''' for the current variant from ListView1, then compares Reponse.Text with Tampon1Ok.Text and
    ''' shows the success or failure indicators. In both outcomes the countdown stops and the answer
    ''' boxes stay disabled until a new question is generated.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Image1.Visible = True
        ' The old picture is detached before it is disposed. Image.FromFile keeps its file open
        ' until the Image is disposed, and a disposed image must not remain assigned to the
        ' PictureBox.
        Dim ancienneImage As Image = Image1.Image
        Image1.Image = Nothing
        If ancienneImage IsNot Nothing Then ancienneImage.Dispose()
        ' The expected answer is revealed whether or not the student's answer turns out to be
        ' right.
        ReponseOk.Text = Tampon1Ok.Text
        If TypeTriangle.SelectedIndex = 1 Then
            ' Ordre.Text is compared with numbers through VB's implicit conversion. The variant
            ' number doubles as the row index, so rows 0 to 5 must hold the pictures of length
            ' variants 0 to 5 in that order. A missing row or file raises an exception here,
            ' before the answer is checked.
            If Ordre.Text = 0 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(0).SubItems(1).Text & "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(1).SubItems(1).Text & "")
            ElseIf Ordre.Text = 2 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(2).SubItems(1).Text & "")
            ElseIf Ordre.Text = 3 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(3).SubItems(1).Text & "")
            ElseIf Ordre.Text = 4 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(4).SubItems(1).Text & "")

            ElseIf Ordre.Text = 5 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(5).SubItems(1).Text & "")

            End If
        End If
        If TypeTriangle.SelectedIndex = 2 Then
            If Ordre.Text = 0 Then
                ' Every parallel-line case uses row 6, so the list needs at least seven rows. For
                ' Ordre 3 no image is loaded and Image1 stays empty.
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(6).SubItems(1).Text & "")
            ElseIf Ordre.Text = 1 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(6).SubItems(1).Text & "")
            ElseIf Ordre.Text = 2 Then
                Image1.Image = System.Drawing.Image.FromFile("" & ListView1.Items(6).SubItems(1).Text & "")
            ElseIf Ordre.Text = 3 Then

            End If

        End If

        ' The test is an exact, case-sensitive string match: '1.27 cm' or 'Yes' does not equal
        ' '1.27cm' or 'yes'.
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

        ' This condition is the exact negation of the one above, so exactly one of the two blocks
        ' runs on each click.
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
    ''' Draws a new question of the current type on demand, with the same reset and generation steps
    ''' as TypeTriangle_SelectedIndexChanged. When the index is 0 it only resets the form and
    ''' restarts the countdown.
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
        ' Same six length variants and formulas as in TypeTriangle_SelectedIndexChanged. Each
        ' click draws fresh values, so the same variant can return with different numbers.
        If TypeTriangle.SelectedIndex = 1 Then
            Randomize()
            Dim Longueur1 As Integer = Int(6 * (Rnd() + 0))
            Dim Longueur2 As Integer = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            If Longueur1 = 0 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance MN"
                Tampon1Ok.Text = Math.Round(ac * bn / bc, 2).ToString & "cm"
                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 0
            End If

            If Longueur1 = 1 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance MN"
                Tampon1Ok.Text = Math.Round(ac * bm / ba, 2).ToString & "cm"
                DistMN.Visible = False
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 1
            End If

            If Longueur1 = 2 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance AC"
                Tampon1Ok.Text = Math.Round(mn * ba / bm, 2).ToString & "cm"
                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = False
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If

            If Longueur1 = 3 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance AC"
                Tampon1Ok.Text = Math.Round(bc * mn / bn, 2).ToString & "cm"
                DistMN.Visible = True
                DistAC.Visible = False
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 3
            End If

            If Longueur1 = 4 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance BC"
                ' Example: mn = 2, i = 3 and bn = 4 give ac = 5, and 5 × 4 / 2 = 10 is stored as
                ' '10cm' with no decimals.
                Tampon1Ok.Text = Math.Round(ac * bn / mn, 2).ToString & "cm"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 4
            End If

            If Longueur1 = 5 And TypeTriangle.SelectedIndex = 1 Then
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
                Enoncer.Text = "Calculate the distance BC"
                Tampon1Ok.Text = Math.Round(ba * bn / bm, 2).ToString & "cm"
                DistMN.Visible = False
                DistAC.Visible = False
                DistBC.Visible = False
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 5
            End If

        End If

        ' Same four parallel-lines variants as in TypeTriangle_SelectedIndexChanged, with the same
        ' expected answers.
        If TypeTriangle.SelectedIndex = 2 Then
            Randomize()
            Dim Longueur1 As Integer = Int(4 * (Rnd() + 0))
            Dim Longueur2 As Integer = Int(10 * (Rnd() + 0)) + 2
            i = Int(10 * (Rnd() + 0)) + 2

            If Longueur1 = 0 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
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
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "no"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 0
            End If

            If Longueur1 = 1 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bc = ac * i
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = bm + i
                bn = Math.Round(mn * bc / ac, 2)
                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "yes"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = False
                DistBM.Visible = False
                Ordre.Text = 1
            End If
            ' As in the twin handler, ac and ba come from the mn and bm left by the previous
            ' question before bm and mn are recomputed.
            If Longueur1 = 2 And TypeTriangle.SelectedIndex = 2 Then
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = bn + i + 5
                ba = bm + i
                bm = Math.Round(bn * ba / bc, 2)
                mn = Math.Round(ac * bn / bc, 2)
                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "yes"
                DistMN.Visible = True
                DistAC.Visible = True
                DistBC.Visible = True
                DistBN.Visible = True
                DistBA.Visible = True
                DistBM.Visible = True
                Ordre.Text = 2
            End If

            If Longueur1 = 3 And TypeTriangle.SelectedIndex = 2 Then
                mn = Int(10 * (Rnd() + 0)) + 1
                ac = mn + i
                bn = Int(10 * (Rnd() + 0)) + 1
                bc = Math.Round((ac * (bn + i) / mn), 2)
                bm = Int(10 * (Rnd() + 0)) + 1
                ba = Math.Round((bc * ac) / mn, 2)
                DistMN.Text = "MN = " & mn
                DistAC.Text = "AC = " & ac
                DistBC.Text = "BC = " & bc
                DistBN.Text = "BN = " & bn
                DistBA.Text = "BA = " & ba
                DistBM.Text = "BM = " & bm
                Enoncer.Text = "The lines (MN) and (AC) are parallel?"
                Tampon1Ok.Text = "no"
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
    ''' Lowers the countdown by one per tick. Chrono.Text is converted to a number, decremented and
    ''' written back as text, so it must always hold digits. At zero the timer stops, the failure
    ''' picture and TempsFini appear, and the answer boxes are disabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' The check is for exactly zero after each decrement. Starting from 180, it is met on the
        ' 180th tick.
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
