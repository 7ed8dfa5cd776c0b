Imports System.IO
Imports System.Security.Cryptography

Partial Public Class FC1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Generates a new random exercise for the level chosen in NiveauFait (0 reduce a two-variable
    ''' sum, 1 evaluate it at given x and y, 2 reduce a product). It fills TextBox1 and
    ''' OperationFait with the statement and Tampon1Ok with the expected answer, starts the
    ''' countdown and locks the controls until an answer is typed.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' The spaced strings (NombreX1, NombreY1…) are only for display; the unspaced
        ' NombreSomme1x copies such as "+7" or "-12" are the ones converted back to numbers with
        ' Int to compute the expected answer.
        Dim NombreX1 As String
        Dim NombreY1 As String
        Dim NombreX2 As String
        Dim NombreY2 As String
        Dim NombreSomme As Integer
        Dim NombreSomme11 As String
        Dim NombreSomme12 As String
        Dim NombreSomme13 As String
        Dim NombreSomme14 As String

        ' These locals start at zero on every click, so the array fills below write slots 0 and 1
        ' (and 0 to 2 for alpha) before the indices are randomized.
        Dim j As Integer
        Dim v As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer

        Dim xx1 As Integer
        Dim yy1 As Integer

        Dim m2 As Integer
        Dim m3 As Integer
        Dim m4 As Integer


        ' Each sign array has three slots but only slots 0 ("-") and 1 ("+") are written, and the
        ' random indices only reach 0 or 1.
        Dim signe(2) As String
        Dim signe2(2) As String
        Dim signe3(2) As String
        Dim signe4(2) As String

        Dim alpha(3) As String


        If NiveauFait.SelectedIndex = 0 Then

            ' The countdown starts from the time limit held in the third column of the first
            ' ListView4 row; Timer1_Tick counts it down.
            Timer1.Start()
            Chrono.Text = (ListView4.Items(0).SubItems(2).Text)

            Randomize()

            ' j is still 0 here, so slot 0 gets "-" and slot 1 gets "+"; the same holds for m2 and
            ' m3 just below.
            signe(0 + j) = "-"
            signe(j + 1) = "+"

            signe2(m2 + 0) = "-"
            signe2(m2 + 1) = "+"

            signe3(m3 + 0) = "-"
            signe3(m3 + 1) = "+"

            signe4(m3 + 0) = "-"
            signe4(m3 + 1) = "+"

            ' The name given to the expression is picked from these three letters by v.
            alpha(v + 0) = "P"
            alpha(v + 1) = "Q"
            alpha(v + 2) = "F"

            Randomize()
            ' Rnd returns a value in [0, 1), so each coefficient falls in 0 to 49; xx1 and yy1 are
            ' only used by the evaluation level.
            x1 = Int((50 * Rnd()) + 0)
            y1 = Int((50 * Rnd()) + 0)
            x2 = Int((50 * Rnd()) + 0)
            y2 = Int((50 * Rnd()) + 0)
            xx1 = Int((50 * Rnd()) + 0)
            yy1 = Int((50 * Rnd()) + 0)
            ' The value j ends with comes from Int(2 * Rnd()), which is 0 or 1 and picks the sign
            ' of the first x term.
            j = j + 1
            'generer j entre 0 et 1
            j = Int((2 * Rnd()) + 0)


            m2 = m2 + 1
            '    generer m2 entre 0 et 1
            m2 = Int((2 * Rnd()) + 0)

            m3 = m3 + 1
            '    generer m3 entre 0 et 1
            m3 = Int((2 * Rnd()) + 0)

            m4 = m4 + 1
            '    generer m4 entre 0 et 1
            m4 = Int((2 * Rnd()) + 0)

            'generer v entre 0 et 2
            v = v + 1
            ' v ends in 0 to 2 and selects P, Q or F.
            v = Int((3 * Rnd()) + 0)


            NombreX1 = signe(j) & x1.ToString
            NombreY1 = signe2(m2) & " " & y1.ToString
            NombreX2 = signe3(m3) & " " & x2.ToString
            NombreY2 = signe4(m4) & " " & y2.ToString

            ' No space between sign and digits here, so Int can read the string as a signed
            ' number.
            NombreSomme11 = signe(j) & x1.ToString
            NombreSomme12 = signe2(m2) & y1.ToString
            NombreSomme13 = signe3(m3) & x2.ToString
            NombreSomme14 = signe4(m4) & y2.ToString


            ' A leading "+" is left out of the statement, e.g. "Q = 12x - 7y + 3x - 20y"; a
            ' leading "-" is kept, e.g. "Q = -12x - 7y + 3x - 20y".
            If signe(j) = "+" Then
                TextBox1.Text = (alpha(v).ToString & " = " & x1.ToString & "x " & NombreY1 & "y " & NombreX2 & "x " & NombreY2 & "y")


            Else
                TextBox1.Text = (alpha(v).ToString & " = " & NombreX1 & "x " & NombreY1 & "y " & NombreX2 & "x " & NombreY2 & "y")

            End If

            OperationFait.Text = ("Reduce the expression of " & alpha(v).ToString & " Next : " & (TextBox1.Text))

            ' With y1 = -7 and y2 = -20 the y total is -27, so the answer reads "Q = -9x-27y" when
            ' x1 = -12 and x2 = +3; a zero or positive total gets an explicit "+".
            If Int(NombreSomme12) + Int(NombreSomme14) < 0 Then
                Tampon1Ok.Text = alpha(v).ToString & " = " & Int(NombreSomme11) + Int(NombreSomme13) & "x-" & Math.Abs(Int(Int(NombreSomme12) + Int(NombreSomme14))).ToString & "y"

            Else
                Tampon1Ok.Text = alpha(v).ToString & " = " & Int(NombreSomme11) + Int(NombreSomme13) & "x+" & Int(Int(NombreSomme12) + Int(NombreSomme14)) & "y"

            End If

            ' Result pictures and texts from the last question are hidden and the expected answer
            ' stays hidden in Tampon1Ok until time runs out.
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
            ' Setting TextBox1.Text above fires Reponse_TextChanged, which enables BtnReponse, so
            ' it must be disabled again after that assignment.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' The level picker is locked so Timer1_Tick later reads the same SelectedIndex that
            ' built the question.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True

            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Niveau sup    


        If NiveauFait.SelectedIndex = 1 Then

            ' Same random set-up as level 0; only the statement and the expected answer differ.
            Timer1.Start()
            Chrono.Text = (ListView4.Items(0).SubItems(2).Text)

            Randomize()

            signe(0 + j) = "-"
            signe(j + 1) = "+"

            signe2(m2 + 0) = "-"
            signe2(m2 + 1) = "+"

            signe3(m3 + 0) = "-"
            signe3(m3 + 1) = "+"

            signe4(m3 + 0) = "-"
            signe4(m3 + 1) = "+"

            alpha(v + 0) = "P"
            alpha(v + 1) = "Q"
            alpha(v + 2) = "F"

            Randomize()
            x1 = Int((50 * Rnd()) + 0)
            y1 = Int((50 * Rnd()) + 0)
            x2 = Int((50 * Rnd()) + 0)
            y2 = Int((50 * Rnd()) + 0)
            xx1 = Int((50 * Rnd()) + 0)
            yy1 = Int((50 * Rnd()) + 0)
            j = j + 1
            'generer j entre 0 et 1
            j = Int((2 * Rnd()) + 0)


            m2 = m2 + 1
            '    generer m2 entre 0 et 1
            m2 = Int((2 * Rnd()) + 0)

            m3 = m3 + 1
            '    generer m3 entre 0 et 1
            m3 = Int((2 * Rnd()) + 0)

            m4 = m4 + 1
            '    generer m4 entre 0 et 1
            m4 = Int((2 * Rnd()) + 0)

            ''''''''''''''''''''
            ' CHOIX aleatoire ALPHABET
            '''''''''''''''''''''
            'generer v entre 0 et 2
            v = v + 1
            v = Int((3 * Rnd()) + 0)


            NombreX1 = signe(j) & x1.ToString
            NombreY1 = signe2(m2) & " " & y1.ToString
            NombreX2 = signe3(m3) & " " & x2.ToString
            NombreY2 = signe4(m4) & " " & y2.ToString

            NombreSomme11 = signe(j) & x1.ToString
            NombreSomme12 = signe2(m2) & y1.ToString
            NombreSomme13 = signe3(m3) & x2.ToString
            NombreSomme14 = signe4(m4) & y2.ToString


            If signe(j) = "+" Then
                TextBox1.Text = (alpha(v).ToString & " = " & x1.ToString & "x " & NombreY1 & "y " & NombreX2 & "x " & NombreY2 & "y")


            Else
                TextBox1.Text = (alpha(v).ToString & " = " & NombreX1 & "x " & NombreY1 & "y " & NombreX2 & "x " & NombreY2 & "y")

            End If

            ' The statement asks to evaluate the same kind of expression at random x = xx1 and y =
            ' yy1, each 0 to 49.
            OperationFait.Text = ("Calculate the value of " & alpha(v).ToString & " for x = " & xx1.ToString & " and y = " & yy1.ToString & " : " & (TextBox1.Text))

            ' Expected value is (x1 + x2) * xx1 + (y1 + y2) * yy1 with signed terms: coefficients
            ' -9 and -27 at x = 2, y = 1 give -18 + -27 = -45; the number is stored as text
            ' through implicit conversion.
            Tampon1Ok.Text = Int((Int(NombreSomme11) + Int(NombreSomme13)) * xx1) + Int(Int(Int(NombreSomme12) + Int(NombreSomme14)) * yy1)

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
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


        ' Product level: only x1 and y1 with their signs are used, giving a monomial times a
        ' monomial.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = (ListView4.Items(0).SubItems(2).Text)

            Randomize()

            signe(0 + j) = "-"
            signe(j + 1) = "+"

            signe2(m2 + 0) = "-"
            signe2(m2 + 1) = "+"

            signe3(m3 + 0) = "-"
            signe3(m3 + 1) = "+"

            signe4(m3 + 0) = "-"
            signe4(m3 + 1) = "+"

            alpha(v + 0) = "P"
            alpha(v + 1) = "Q"
            alpha(v + 2) = "F"

            Randomize()
            x1 = Int((50 * Rnd()) + 0)
            y1 = Int((50 * Rnd()) + 0)
            x2 = Int((50 * Rnd()) + 0)
            y2 = Int((50 * Rnd()) + 0)
            xx1 = Int((50 * Rnd()) + 0)
            yy1 = Int((50 * Rnd()) + 0)
            j = j + 1
            'generer j entre 0 et 1
            j = Int((2 * Rnd()) + 0)


            m2 = m2 + 1
            '    generer m2 entre 0 et 1
            m2 = Int((2 * Rnd()) + 0)

            m3 = m3 + 1
            '    generer m3 entre 0 et 1
            m3 = Int((2 * Rnd()) + 0)

            m4 = m4 + 1
            '    generer m4 entre 0 et 1
            m4 = Int((2 * Rnd()) + 0)

            ''''''''''''''''''''
            ' CHOIX aleatoire alphabet
            '''''''''''''''''''''
            'generer v entre 0 et 2
            v = v + 1
            v = Int((3 * Rnd()) + 0)


            ' NombreSomme ends as 0 or 1 and chooses between a square (a times a) and a mixed
            ' product (a times b).
            NombreSomme = NombreSomme + 1
            '    generer NombreSomme entre 0 et 1
            NombreSomme = Int((2 * Rnd()) + 0)

            NombreX1 = signe(j) & x1.ToString
            NombreY1 = signe2(m2) & " " & y1.ToString
            NombreX2 = signe3(m3) & " " & x2.ToString
            NombreY2 = signe4(m4) & " " & y2.ToString

            NombreSomme11 = signe(j) & x1.ToString
            NombreSomme12 = signe2(m2) & y1.ToString
            NombreSomme13 = signe3(m3) & x2.ToString
            NombreSomme14 = signe4(m4) & y2.ToString

            If NombreSomme = 1 Then
                If signe(j) = "+" Then
                    ' Example: x1 = 12 with "+" and y1 = 7 with "-" shows "F = 12a x (-7)a".
                    TextBox1.Text = (alpha(v).ToString & " = " & x1.ToString & "a" & " x " & "(" & NombreSomme12.ToString & ")a")


                Else
                    TextBox1.Text = (alpha(v).ToString & " = " & NombreSomme11.ToString & "a" & " x " & "(" & NombreSomme12.ToString & ")a")

                End If

                OperationFait.Text = ("Reduce the expression of " & alpha(v).ToString & " next :" & (TextBox1.Text))

                ' The coefficients are multiplied as signed numbers: +12 times -7 gives "F =
                ' -84a²".
                Tampon1Ok.Text = alpha(v).ToString & " = " & (Int(NombreSomme11) * Int(NombreSomme12)).ToString & "a²"

            Else

                If signe(j) = "+" Then

                    TextBox1.Text = (alpha(v).ToString & " = " & x1.ToString & "a" & " x " & "(" & NombreSomme12.ToString & ")b")

                Else
                    TextBox1.Text = (alpha(v).ToString & " = " & NombreSomme11.ToString & "a" & " x " & "(" & NombreSomme12.ToString & ")b")

                End If

                OperationFait.Text = ("Reduce the expression of " & alpha(v).ToString & " next : " & (TextBox1.Text))

                ' Same product, with variable part "ab" because the second factor carries b.
                Tampon1Ok.Text = alpha(v).ToString & " = " & (Int(NombreSomme11) * Int(NombreSomme12)).ToString & "ab"

            End If
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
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

    End Sub

    ''' <summary>
    ''' Counts the question's time down once per tick; at zero it reveals the expected answer,
    ''' records the attempt as a row of ListView1 and rewrites the whole history file from that
    ''' list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim i As ListViewItem

        ' Chrono holds the remaining seconds as text; the subtraction converts it to a number and
        ' back.
        Chrono.Text = Chrono.Text - 1

        ' The attempt is only recorded when the countdown reaches exactly zero.
        If Chrono.Text = 0 Then

            ' All three levels copy the same fields: the expected answer into ReponseOk and
            ' ReponseEnonce, the typed answer into EnonceFait.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text

                ReponseEnonce.Text = ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text

                ReponseEnonce.Text = ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text

                ReponseEnonce.Text = ReponseOk.Text

            End If


            ' Stopping here prevents further ticks from taking Chrono below zero and logging the
            ' attempt again.
            Timer1.Stop()

            ' Reaching zero is shown as a miss with the time-out notice, and the answer box is
            ' locked.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' The remark and the score for a timed-out attempt come from the second ListView4 row.
            Observation.Text = ListView4.Items(1).SubItems(0).Text


            Point.Text = ListView4.Items(1).SubItems(1).Text


            ' Elapsed time is limit minus what is left, so a time-out always records the full
            ' limit.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text


            ' Both branches add a row with the same layout whether or not the list is empty.
            If ListView1.Items.Count = 0 Then

                ' Row layout: date as item text, then user, subject, lesson, level, statement,
                ' encrypted typed answer, encrypted expected answer, then the remaining plain
                ' fields, giving indices 0 to 14.
                With ListView1.Items.Add(DateDuJour.Text)


                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)


                    .SubItems.Add(NiveauFait.Text)

                    .SubItems.Add(OperationFait.Text)


                    Dim DESbit As DESCryptoServiceProvider
                    Dim Encrypter1 As ICryptoTransform
                    Dim Key1() As Byte
                    Dim rep() As Byte
                    Dim res() As Byte
                    Dim rep2() As Byte
                    Dim DESBits2 As DESCryptoServiceProvider
                    Dim Encrypter2 As ICryptoTransform
                    Dim Key2() As Byte
                    Dim res2() As Byte


                    rep = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    ' The key bytes also serve as the IV, so the DES instance gets the same 8
                    ' bytes for both.
                    Key1 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    DESbit = New DESCryptoServiceProvider()
                    DESbit.Key = Key1
                    DESbit.IV = Key1
                    Encrypter1 = DESbit.CreateEncryptor()

                    ' The default DES transform pads to whole 8-byte blocks, so even an empty
                    ' answer gives one 8-byte block, written as 12 Base64 characters.
                    res = Encrypter1.TransformFinalBlock(rep, 0, rep.Length)

                    ' Base64 keeps the ciphertext printable so it fits in a pipe-separated text
                    ' line; reponseCoder is a class member shared outside this method.
                    reponseCoder = Convert.ToBase64String(res)
                    .SubItems.Add(reponseCoder)

                    ' voir en recupred le code la reponse ne sera pas visible simpelment lorsque l'utilistateour ouvre le fichier texte.

                    rep2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    ' The expected answer is encrypted the same way into reponseOkCoder.
                    Key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    DESBits2 = New DESCryptoServiceProvider()
                    DESBits2.Key = Key2
                    DESBits2.IV = Key2
                    Encrypter2 = DESBits2.CreateEncryptor()
                    res2 = Encrypter2.TransformFinalBlock(rep2, 0, rep2.Length)

                    reponseOkCoder = Convert.ToBase64String(res2)
                    .SubItems.Add(reponseOkCoder)
                    ' EnonceFait and ReponseEnonce are stored as plain text next to the two
                    ' encrypted columns.
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)


                End With


            Else

                ' Identical to the first branch.
                With ListView1.Items.Add(DateDuJour.Text)


                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)


                    .SubItems.Add(NiveauFait.Text)

                    .SubItems.Add(OperationFait.Text)


                    Dim DESbit As DESCryptoServiceProvider
                    Dim Encrypter1 As ICryptoTransform
                    Dim Key1() As Byte
                    Dim rep() As Byte
                    Dim res() As Byte
                    Dim rep2() As Byte
                    Dim DESBits2 As DESCryptoServiceProvider
                    Dim Encrypter2 As ICryptoTransform
                    Dim Key2() As Byte
                    Dim res2() As Byte


                    rep = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Key1 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    DESbit = New DESCryptoServiceProvider()
                    DESbit.Key = Key1
                    DESbit.IV = Key1
                    Encrypter1 = DESbit.CreateEncryptor()

                    res = Encrypter1.TransformFinalBlock(rep, 0, rep.Length)

                    reponseCoder = Convert.ToBase64String(res)
                    .SubItems.Add(reponseCoder)

                    ' voir en recupred le code la reponse ne sera pas visible simpelment lorsque l'utilistateour ouvre le fichier texte.

                    rep2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    DESBits2 = New DESCryptoServiceProvider()
                    DESBits2.Key = Key2
                    DESBits2.IV = Key2
                    Encrypter2 = DESBits2.CreateEncryptor()
                    res2 = Encrypter2.TransformFinalBlock(rep2, 0, rep2.Length)

                    reponseOkCoder = Convert.ToBase64String(res2)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)


                End With


            End If

            ' Resets the header fields and clears the per-question fields so the next question
            ' starts empty.
            DateDuJour.Text = Date.Now

            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' Opening the path with a StreamWriter replaces the file, so every timeout rewrites
            ' the complete history from ListView1.
            Dim writer_1 As New StreamWriter(textfile1)

            For Each i In ListView1.Items
                ' Writes 15 pipe-separated fields: the item text plus SubItems 1 to 14;
                ' SubItems(0) is the item text itself, and every row needs all 14 extra columns or
                ' this indexing fails.
                writer_1.WriteLine(i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(2).Text & "|" & i.SubItems(3).Text & "|" & i.SubItems(4).Text & "|" & i.SubItems(5).Text & "|" & i.SubItems(6).Text & "|" & i.SubItems(7).Text & "|" & i.SubItems(8).Text & "|" & i.SubItems(9).Text & "|" & i.SubItems(10).Text & "|" & i.SubItems(11).Text & "|" & i.SubItems(12).Text & "|" & i.SubItems(13).Text & "|" & i.SubItems(14).Text)
            Next

            writer_1.Close()
            ' The answer button stays off until text changes again, and a new question can now be
            ' requested.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the statement or to the typed answer re-enables the answer button;
    ''' BtnOperation_Click disables it again after filling TextBox1.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
