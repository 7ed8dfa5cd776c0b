Imports System.IO
Imports System.Security.Cryptography

Partial Public Class C1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a timed question for the level chosen in NiveauFait. It arms the countdown and draws
    ''' random numbers. The expected answer goes into hidden buffer labels, and random question rows
    ''' are picked from the loaded lists. It then builds the statement in OperationFait and unlocks
    ''' the answer boxes. Timer1_Tick reads those buffers and rows when the time runs out. With no
    ''' level selected (index -1), none of the three branches runs and the click changes nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Index 0 is "Partie entière et décimale": the pupil splits a decimal into its whole part
        ' and its decimal part.
        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' The countdown starts from the third field of the first row of OptionResultat.txt, so
            ' ListView4 needs at least one row with three fields. Timer1_Tick subtracts one from
            ' this text on each tick.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim NombreA As Integer
            Dim NombreB As Integer
            Dim NombreC As Integer
            ' Randomize seeds Rnd from the system timer, so each click draws a new sequence. Rnd
            ' returns a value from 0 up to but not including 1.
            Randomize()

            ' NombreA falls in 0 to 99 and NombreB in 1 to 50, so the divisions below never divide
            ' by zero.
            NombreA = CInt(Int(100 * Rnd()) + 0)
            NombreB = CInt(Int(50 * Rnd()) + 1)


            ' Example: 22 and 7 give 3.142857..., rounded to 3.143. Math.Round rounds halves to
            ' even, and the Double becomes text with the current culture's decimal separator.
            Nombre1.Text = Math.Round(NombreA / NombreB, 3)

            ' The expected whole part is the floor of the unrounded quotient, so 22/7 gives 3.
            Tampon1Ok.Text = Math.Floor(NombreA / NombreB)
            ' The expected decimal part is the rounded quotient minus the floor, 3.143 - 3 =
            ' 0.143, rounded again so the result keeps three places.
            Tampon2Ok.Text = Math.Round(Math.Round(NombreA / NombreB, 3) - Math.Floor(NombreA / NombreB), 3)


            'se délimite la plage de choix des questions dans la liste du niveau 2

            i = ListView5.Items.Count
            ' Each count sets the upper bound for the random row picks below. NombreA and NombreB
            ' are reused as indexes from here on. Their number values are already written into the
            ' labels above, so they must not be read as numbers after this point.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            NombreC = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            NombreA = ListView11.Items.Count
            NombreB = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count

            'elles sont choisies de façon aléatoire
            i = CInt(Int(i * Rnd()) + 0)
            ' Int(n * Rnd()) gives a whole number from 0 to n - 1, for example 0 to 9 for ten
            ' rows. An empty list gives 0, and Item(0) then throws.
            y = CInt(Int(y * Rnd()) + 0)
            z = CInt(Int(z * Rnd()) + 0)
            NombreC = CInt(Int(NombreC * Rnd()) + 0)
            x = CInt(Int(x * Rnd()) + 0)
            p = CInt(Int(p * Rnd()) + 0)
            NombreA = CInt(Int(NombreA * Rnd()) + 0)
            NombreB = CInt(Int(NombreB * Rnd()) + 0)
            o = CInt(Int(o * Rnd()) + 0)
            q = CInt(Int(q * Rnd()) + 0)
            r = CInt(Int(r * Rnd()) + 0)
            u = CInt(Int(u * Rnd()) + 0)

            ' These rows go into class fields shared with Load and Timer1_Tick.
            ' QuestionNombreDecimal supplies the statement text here and the answer texts in
            ' Timer1_Tick.
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(NombreC)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(NombreA)
            QuestionDivisionN3 = ListView12.Items.Item(NombreB)
            QuestionNombreDecimal = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)

            ' The second field of the picked decimal question row is the lead-in text, followed by
            ' the number to split.
            OperationFait.Text = QuestionNombreDecimal.SubItems(1).Text & Nombre1.Text


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            ' The operation button stays off until the timeout turns it back on. NiveauFait is
            ' locked so the level cannot change while Timer1_Tick still relies on SelectedIndex.
            ' BtnReponse is turned off before Reponse is cleared below. Clearing a non-empty
            ' Reponse raises Reponse_TextChanged, which turns BtnReponse back on.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True

            Reponse2.Enabled = True
            NiveauFait.Enabled = False


            Reponse2.Visible = True
            Chrono.Visible = True
            Reponse2.Visible = True
            Reponse.Visible = True

            ' The expected answers sit in hidden labels, so they are not shown before the time is
            ' up.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""


        End If

        ' Index 1 is "Opération": an addition or a subtraction of two decimals.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim NombreA, NombreB, NombreC, NombreD, NombreE, NombreF As Integer
            Randomize()

            NombreA = CInt(Int(100 * Rnd()) + 0)
            NombreB = CInt(Int(50 * Rnd()) + 1)
            NombreC = CInt(Int(100 * Rnd()) + 0)
            NombreD = CInt(Int(50 * Rnd()) + 1)
            NombreE = CInt(Int(5 * Rnd()) + 0)

            ' Adding a Double and the String from NombreE.ToString converts the string back to a
            ' number, so this is a numeric sum, not text joining. Nombre1 is the first quotient
            ' plus the second plus NombreE. That keeps it at least as large as Nombre2, so the
            ' difference is never negative. Example: 7/2 = 3.5, 10/4 = 2.5 and NombreE = 3 give
            ' Nombre1 = 9 and Nombre2 = 2.5.
            Nombre1.Text = (Math.Round(NombreA / NombreB, 3) + Math.Round(NombreC / NombreD, 3) + NombreE.ToString)
            Nombre2.Text = Math.Round(NombreC / NombreD, 3)

            ' NombreF is 0 or 1 with equal odds. For 0, the expected result is Nombre1 plus the
            ' second quotient: 9 + 2.5 = 11.5 in the example. For 1, the two label texts are
            ' parsed back with CDbl and subtracted: 9 - 2.5 = 6.5, rounded to three places. The
            ' parsing relies on the same culture that formatted the labels.
            NombreF = CInt(Int(2 * Rnd()) + 0)
            'se choisit ici aléatoirement de faire une addition ou une soustraction
            If NombreF = 0 Then
                'on fait une addition
                Tampon1Ok.Text = (Math.Round(NombreA / NombreB, 3) + Math.Round(NombreC / NombreD, 3) + NombreE.ToString + Math.Round(NombreC / NombreD, 3))
                Signe.Text = "+"
            Else
                'sion fait une soustraction
                Tampon1Ok.Text = Math.Round(CDbl(Nombre1.Text) - CDbl(Nombre2.Text), 3)
                Signe.Text = "-"

            End If


            'se délimite la plage de choix des questions dans la liste du niveau 2

            NombreF = ListView5.Items.Count
            ' NombreF, NombreD, NombreA, NombreB, NombreC and NombreE are reused here as row
            ' indexes, after their values have served for the numbers and the operator choice.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            NombreD = ListView10.Items.Count
            NombreA = ListView11.Items.Count
            NombreB = ListView12.Items.Count
            NombreC = ListView13.Items.Count
            NombreE = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count


            'elles sont choisies de façon aléatoire
            NombreF = CInt(Int(NombreF * Rnd()) + 0)
            y = CInt(Int(y * Rnd()) + 0)
            z = CInt(Int(z * Rnd()) + 0)
            k = CInt(Int(k * Rnd()) + 0)
            x = CInt(Int(x * Rnd()) + 0)
            NombreD = CInt(Int(NombreD * Rnd()) + 0)
            NombreA = CInt(Int(NombreA * Rnd()) + 0)
            NombreB = CInt(Int(NombreB * Rnd()) + 0)
            NombreC = CInt(Int(NombreC * Rnd()) + 0)
            NombreE = CInt(Int(NombreE * Rnd()) + 0)
            r = CInt(Int(r * Rnd()) + 0)
            u = CInt(Int(u * Rnd()) + 0)

            QuestionAddition = ListView5.Items.Item(NombreF)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(NombreD)
            QuestionDivision = ListView11.Items.Item(NombreA)
            QuestionDivisionN3 = ListView12.Items.Item(NombreB)
            QuestionNombreDecimal = ListView13.Items.Item(NombreC)
            Nom = ListView16.Items.Item(u)

            ' The statement joins the first field of the decimal question row with "Nombre1 sign
            ' Nombre2", for example the text followed by "9 - 2.5".
            OperationFait.Text = QuestionNombreDecimal.SubItems(0).Text & Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True

            Reponse2.Enabled = True

            masquer.Visible = False

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False


            Chrono.Visible = True
            ' Only one answer box is used at this level, so Reponse2 is hidden.
            Reponse2.Visible = False
            Reponse.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        ' Index 2 is "Comparaison": the pupil gives the larger of two decimals.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim NombreA, NombreB, NombreC, NombreD, NombreE As Integer
            Dim NombreF As Integer
            Randomize()

            NombreA = CInt(Int(100 * Rnd()) + 0)
            NombreB = CInt(Int(50 * Rnd()) + 1)
            NombreC = CInt(Int(100 * Rnd()) + 0)
            NombreD = CInt(Int(50 * Rnd()) + 1)
            NombreE = CInt(Int(5 * Rnd()) + 0)

            Nombre1.Text = Math.Round(NombreA / NombreB, 3)

            Nombre2.Text = Math.Round(NombreC / NombreD, 3)

            ' The expected answer is the larger rounded quotient. For example, 50/7 = 7.143
            ' against 30/4 = 7.5 gives 7.5. When both are equal, that shared value is expected.
            Tampon1Ok.Text = Math.Max(Math.Round(NombreA / NombreB, 3), Math.Round(NombreC / NombreD, 3))


            'se délimite la plage de choix des questions dans la liste du niveau 2

            NombreF = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            NombreD = ListView10.Items.Count
            NombreA = ListView11.Items.Count
            NombreB = ListView12.Items.Count
            NombreC = ListView13.Items.Count
            NombreE = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count


            'elles sont choisies de façon aléatoire
            NombreF = CInt(Int(NombreF * Rnd()) + 0)
            y = CInt(Int(y * Rnd()) + 0)
            z = CInt(Int(z * Rnd()) + 0)
            k = CInt(Int(k * Rnd()) + 0)
            x = CInt(Int(x * Rnd()) + 0)
            NombreD = CInt(Int(NombreD * Rnd()) + 0)
            NombreA = CInt(Int(NombreA * Rnd()) + 0)
            NombreB = CInt(Int(NombreB * Rnd()) + 0)
            NombreC = CInt(Int(NombreC * Rnd()) + 0)
            NombreE = CInt(Int(NombreE * Rnd()) + 0)
            r = CInt(Int(r * Rnd()) + 0)
            u = CInt(Int(u * Rnd()) + 0)

            QuestionAddition = ListView5.Items.Item(NombreF)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(NombreD)
            QuestionDivision = ListView11.Items.Item(NombreA)
            QuestionDivisionN3 = ListView12.Items.Item(NombreB)
            QuestionNombreDecimal = ListView13.Items.Item(NombreC)

            Nom = ListView16.Items.Item(u)

            ' The fifth and sixth fields of the decimal question row wrap the two numbers, so rows
            ' used at this level need at least six fields. Timer1_Tick also reads a seventh.
            OperationFait.Text = QuestionNombreDecimal.SubItems(4).Text & Nombre1.Text & QuestionNombreDecimal.SubItems(5).Text & Nombre2.Text


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True

            Reponse2.Enabled = True

            Reponse2.Visible = False
            Reponse.Visible = True

            masquer.Visible = False

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False


            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Runs on each timer tick while a question is open and counts Chrono down. At zero it stops
    ''' the timer and shows the result. It then builds the pupil's statement and the expected one,
    ''' appends one history row to ListView1 and rewrites textfile1 with the whole list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds text. The compound assignment parses it as a number, subtracts one and
        ' writes the result back as text, so 30 becomes 29.
        Chrono.Text -= 1
        ' The stop test is an equality, so the countdown must start from a positive whole number
        ' to reach exactly 0.
        If CDbl(Chrono.Text) = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' The second row of OptionResultat.txt gives the remark and the points, so ListView4
            ' needs at least two rows.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The elapsed time is the starting value minus what remains. This runs only when
            ' Chrono is 0, so a start of 30 gives 30.
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            ReponseOk.Text = Tampon1Ok.Text

            ' The level still matches the one asked, because NiveauFait stays disabled from the
            ' click until the lines above re-enable it. Level 0 shows both boxes and wraps the
            ' answers with the third and fourth fields of the question row.
            If NiveauFait.SelectedIndex = 0 Then
                Reponse2Ok.Text = Tampon2Ok.Text
                Reponse2.Visible = True
                EnonceFait.Text = QuestionNombreDecimal.SubItems(2).Text & Reponse.Text & QuestionNombreDecimal.SubItems(3).Text & Reponse2.Text
                ReponseEnonce.Text = QuestionNombreDecimal.SubItems(2).Text & ReponseOk.Text & QuestionNombreDecimal.SubItems(3).Text & Reponse2Ok.Text
            End If

            ' Builds "Nombre1 sign Nombre2 = answer" twice, once with the pupil's answer and once
            ' with the expected one, for example "9 - 2.5 = 6.5".
            If NiveauFait.SelectedIndex = 1 Then
                Reponse2.Visible = False
                EnonceFait.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & ReponseOk.Text

            End If

            ' At level 2, the seventh field of the question row comes before the answer.
            If NiveauFait.SelectedIndex = 2 Then
                Reponse.Visible = False
                EnonceFait.Text = QuestionNombreDecimal.SubItems(6).Text & Reponse.Text
                ReponseEnonce.Text = QuestionNombreDecimal.SubItems(6).Text & ReponseOk.Text
            End If

            ' Both branches append one row built the same way, so ListView1 grows by one row per
            ' timeout. The row holds 15 columns in this order: date, user, subject, lesson, level,
            ' statement, encrypted answer, encrypted expected answer, pupil statement, expected
            ' statement, remark, time, points, second answer, second expected answer.
            If ListView1.Items.Count = 0 Then

                Dim historique1 As ListViewItem
                historique1 = ListView1.Items.Add(DateDuJour.Text)
                historique1.SubItems.Add(NomUtilisateur.Text)
                historique1.SubItems.Add(MatiereFait.Text)
                historique1.SubItems.Add(LessonFait.Text)
                historique1.SubItems.Add(NiveauFait.Text)
                historique1.SubItems.Add(OperationFait.Text)
                ' The answer text is encrypted with DES. Key and IV are both the UTF-8 bytes of an
                ' eight-character ASCII string, which is the eight-byte size DES requires. The
                ' default CBC mode with PKCS7 padding turns n bytes into 8 * (n \ 8 + 1) bytes.
                ' For example, a 5-byte answer gives 8 bytes, stored as 12 Base64 characters.
                Dim bytesAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clePriveeBytes As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDesCsp As New System.Security.Cryptography.DESCryptoServiceProvider
                tripleDesCsp.Key = clePriveeBytes
                tripleDesCsp.IV = clePriveeBytes
                Dim encryptor As ICryptoTransform = tripleDesCsp.CreateEncryptor
                Dim bytesEncodes As Byte() = encryptor.TransformFinalBlock(bytesAEncoder, 0, bytesAEncoder.Length)
                reponseCoder = Convert.ToBase64String(bytesEncodes)
                historique1.SubItems.Add(reponseCoder)
                ' The expected answer goes through the same key, IV and encoding, so the same text
                ' always gives the same Base64 string.
                Dim bytes2AEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle2PriveeBytes As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDes2Csp As New System.Security.Cryptography.DESCryptoServiceProvider
                tripleDes2Csp.Key = cle2PriveeBytes
                tripleDes2Csp.IV = cle2PriveeBytes
                Dim encryptor2 As ICryptoTransform = tripleDes2Csp.CreateEncryptor
                Dim bytesEncodes2 As Byte() = encryptor2.TransformFinalBlock(bytes2AEncoder, 0, bytes2AEncoder.Length)
                reponseOkCoder = Convert.ToBase64String(bytesEncodes2)
                historique1.SubItems.Add(reponseOkCoder)
                historique1.SubItems.Add(EnonceFait.Text)
                historique1.SubItems.Add(ReponseEnonce.Text)
                historique1.SubItems.Add(Observation.Text)
                historique1.SubItems.Add(Temps.Text)
                historique1.SubItems.Add(Point.Text)
                historique1.SubItems.Add(Reponse2.Text)
                historique1.SubItems.Add(Reponse2Ok.Text)

                historique1 = Nothing

            Else
                Dim historique2 As ListViewItem
                historique2 = ListView1.Items.Add(DateDuJour.Text)
                historique2.SubItems.Add(NomUtilisateur.Text)
                historique2.SubItems.Add(MatiereFait.Text)
                historique2.SubItems.Add(LessonFait.Text)
                historique2.SubItems.Add(NiveauFait.Text)
                historique2.SubItems.Add(OperationFait.Text)
                Dim bytesAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clePriveeBytes As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDesCsp As New System.Security.Cryptography.DESCryptoServiceProvider
                tripleDesCsp.Key = clePriveeBytes
                tripleDesCsp.IV = clePriveeBytes
                Dim encryptor As ICryptoTransform = tripleDesCsp.CreateEncryptor
                Dim bytesEncodes As Byte() = encryptor.TransformFinalBlock(bytesAEncoder, 0, bytesAEncoder.Length)
                reponseCoder = Convert.ToBase64String(bytesEncodes)
                historique2.SubItems.Add(reponseCoder)
                Dim bytes2AEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle2PriveeBytes As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDes2Csp As New System.Security.Cryptography.DESCryptoServiceProvider
                tripleDes2Csp.Key = cle2PriveeBytes
                tripleDes2Csp.IV = cle2PriveeBytes
                Dim encryptor2 As ICryptoTransform = tripleDes2Csp.CreateEncryptor
                Dim bytesEncodes2 As Byte() = encryptor2.TransformFinalBlock(bytes2AEncoder, 0, bytes2AEncoder.Length)
                reponseOkCoder = Convert.ToBase64String(bytesEncodes2)
                historique2.SubItems.Add(reponseOkCoder)
                historique2.SubItems.Add(EnonceFait.Text)
                historique2.SubItems.Add(ReponseEnonce.Text)
                historique2.SubItems.Add(Observation.Text)
                historique2.SubItems.Add(Temps.Text)
                historique2.SubItems.Add(Point.Text)
                historique2.SubItems.Add(Reponse2.Text)
                historique2.SubItems.Add(Reponse2Ok.Text)
                historique2 = Nothing


            End If

            ' The labels are cleared for the next question. DateDuJour takes the time of this
            ' timeout, which the next history row will carry.
            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""


            ' The StreamWriter opens textfile1 to overwrite, not to append, so the file is rebuilt
            ' from every row in ListView1, including rows loaded at start. It writes UTF-8, which
            ' the loading reader reads back.
            Dim utilisateurfichierhistorique As New StreamWriter(textfile1)

            ' Each row is written as 15 "|"-joined fields, matching the split done when loading. A
            ' row with fewer than 15 columns, such as one loaded from a shorter line, makes
            ' SubItems throw here. A "|" inside any text would add an extra column on the next
            ' load.
            For Each listeLigneHistorique As ListViewItem In ListView1.Items
                utilisateurfichierhistorique.WriteLine(listeLigneHistorique.Text & "|" &
                                                        listeLigneHistorique.SubItems(1).Text & "|" &
                                                        listeLigneHistorique.SubItems(2).Text & "|" &
                                                        listeLigneHistorique.SubItems(3).Text & "|" &
                                                        listeLigneHistorique.SubItems(4).Text & "|" &
                                                        listeLigneHistorique.SubItems(5).Text & "|" &
                                                        listeLigneHistorique.SubItems(6).Text & "|" &
                                                        listeLigneHistorique.SubItems(7).Text & "|" &
                                                        listeLigneHistorique.SubItems(8).Text & "|" &
                                                        listeLigneHistorique.SubItems(9).Text & "|" &
                                                        listeLigneHistorique.SubItems(10).Text & "|" &
                                                        listeLigneHistorique.SubItems(11).Text & "|" &
                                                        listeLigneHistorique.SubItems(12).Text & "|" &
                                                        listeLigneHistorique.SubItems(13).Text & "|" &
                                                        listeLigneHistorique.SubItems(14).Text
)
            Next
            utilisateurfichierhistorique.Close()

            ' This runs after Reponse was cleared above, so the TextChanged handler cannot leave
            ' BtnReponse on, and only a new question can be started.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, whether typed or set by code, turns the answer button on.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
