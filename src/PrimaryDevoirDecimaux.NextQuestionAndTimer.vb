Partial Public Class PrimaryDevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new timed question for the level chosen in NiveauFait. Each of the three index
    ''' blocks (0, 1, 2) is independent, so any other index leaves the form unchanged. Each block
    ''' starts Timer1 and loads the starting count from ListView4. It puts the numbers on screen and
    ''' the expected answer into hidden buffer labels. It then picks random rows from ListView5 to
    ''' ListView16 and locks the selector and buttons until the question ends.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown is kept as text in Chrono and Timer1_Tick subtracts from it, so
            ' ListView4 row 0, column 2 must hold a whole number.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Addition et soustraction
            Dim NombreA As Integer
            Dim NombreB As Integer
            Dim NombreC As Integer
            ' Randomize reseeds from the system timer so successive questions do not repeat the
            ' same sequence.
            Randomize()
            ' NombreA falls in 0..99 and NombreB in 1..50, so the divisions below never divide by
            ' zero.
            NombreA = Int(100 * (Rnd() + 0))
            NombreB = Int(50 * (Rnd() + 0)) + 1
            ' Level 0 asks for the integer and decimal parts of one number. Example: NombreA 37
            ' and NombreB 8 show 4.625, with Tampon1Ok 4 and Tampon2Ok 0.625. The timer later
            ' copies these into ReponseOk and Reponse2Ok.
            Nombre1.Text = Math.Round(NombreA / NombreB, 3)
            Tampon1Ok.Text = Math.Floor(NombreA / NombreB)
            ' The fraction comes from the already rounded quotient and is rounded again, so
            ' floating-point residue does not reach the expected decimal part.
            Tampon2Ok.Text = Math.Round(Math.Round(NombreA / NombreB, 3) - Math.Floor(NombreA / NombreB), 3)

            ' Each count becomes a random index 0..Count-1 through Int(Count * Rnd()). A list with
            ' no items makes the Items.Item lookups below throw. q and r start from Count-1 and so
            ' land in 0..Count-2.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            NombreC = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ' NombreA and NombreB are reused as row indices here; their arithmetic values are
            ' already stored in Nombre1 and the buffer labels.
            NombreA = ListView11.Items.Count
            NombreB = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            NombreC = Int(NombreC * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            NombreA = Int(NombreA * (Rnd() + 0))
            NombreB = Int(NombreB * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' One random row per list is kept in form-level fields. Only
            ' PrimaryQuestionNombreDecimal is read in this file, and its sub-items supply the
            ' wording around the numbers.
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(NombreC)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(NombreA)
            QuestionDivisionN3 = ListView12.Items.Item(NombreB)
            PrimaryQuestionNombreDecimal = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)

            ' The level 0 prompt is column 1 of the chosen ListView13 row followed by the number.
            OperationFait.Text = (PrimaryQuestionNombreDecimal.SubItems(1).Text) & (Nombre1.Text)

            'pour masquer et afficher
            ImageRater.Visible = False
            ' Hides the previous result and the buffer labels, so the expected answer stays out of
            ' sight until the timer ends.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both buttons start disabled. BtnReponse returns through Reponse_TextChanged and
            ' BtnOperation through Timer1_Tick. NiveauFait is locked so the SelectedIndex read in
            ' Timer1_Tick matches the question asked.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            'marquer la matiere ou le niveau
            NiveauFait.Enabled = False
            Reponse2.Visible = True

            Chrono.Visible = True
            Reponse2.Visible = True
            Reponse.Visible = True

            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False

            ' Clears the previous answers so the record written at timeout holds only this
            ' question's input.
            ReponseOk.Text = ("")
            Reponse.Text = ("")
            Reponse2.Text = ("")
        End If

        ' Level 1 asks for a sum or a difference of two decimals.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim NombreA As Integer
            Dim NombreB As Integer
            Dim NombreC As Integer
            Dim NombreD As Integer
            Dim NombreE As Integer
            Dim NombreF As Integer

            Randomize()
            NombreA = Int(100 * (Rnd() + 0))
            NombreB = Int(50 * (Rnd() + 0)) + 1
            NombreC = Int(100 * (Rnd() + 0))
            NombreD = Int(50 * (Rnd() + 0)) + 1
            ' NombreE is a whole number 0..4 added into the first operand.
            NombreE = Int(5 * (Rnd() + 0))

            ' When one operand of + is a String, VB converts it to a number, so Nombre1 is the
            ' numeric sum A/B + C/D + E. Example: 37/8, 7/3 and E = 2 give 4.625 + 2.333 + 2 =
            ' 8.958, and Nombre2 is 2.333.
            Nombre1.Text = Math.Round(NombreA / NombreB, 3) + Math.Round(NombreC / NombreD, 3) + (NombreE.ToString)
            Nombre2.Text = Math.Round(NombreC / NombreD, 3)

            ' NombreF is 0 or 1, picking addition or subtraction with equal odds.
            NombreF = Int(2 * (Rnd() + 0))
            If NombreF = 0 Then
                ' Addition: the expected result is Nombre1 plus Nombre2, built by the same numeric
                ' conversions; with the example, 8.958 + 2.333 = 11.291.
                Tampon1Ok.Text = Math.Round(NombreA / NombreB, 3) + Math.Round(NombreC / NombreD, 3) + (NombreE.ToString) + Math.Round(NombreC / NombreD, 3)
                Signe.Text = "+"
            Else

                ' Subtraction converts both label texts back to numbers; with the example, 8.958 −
                ' 2.333 = 6.625. Nombre1 already contains Nombre2, so the result is never
                ' negative.
                Tampon1Ok.Text = Math.Round(Nombre1.Text - Nombre2.Text, 3)
                Signe.Text = "-"

            End If
            ' The six locals are reused as row indices, which is why the arithmetic above has to
            ' run first.
            NombreF = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            NombreD = ListView10.Items.Count
            NombreA = ListView11.Items.Count
            NombreB = ListView12.Items.Count
            NombreC = ListView13.Items.Count
            NombreE = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            NombreF = Int(NombreF * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            NombreD = Int(NombreD * (Rnd() + 0))
            NombreA = Int(NombreA * (Rnd() + 0))
            NombreB = Int(NombreB * (Rnd() + 0))
            NombreC = Int(NombreC * (Rnd() + 0))
            NombreE = Int(NombreE * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items.Item(NombreF)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(NombreD)
            QuestionDivision = ListView11.Items.Item(NombreA)
            QuestionDivisionN3 = ListView12.Items.Item(NombreB)
            PrimaryQuestionNombreDecimal = ListView13.Items.Item(NombreC)
            Nom = ListView16.Items.Item(u)
            ' The level 1 prompt is column 0 of the chosen row, then "Nombre1 sign Nombre2".
            OperationFait.Text = _
                (PrimaryQuestionNombreDecimal.SubItems(0).Text) & (Nombre1.Text) & (" ") & (Signe.Text) & (" ") & (Nombre2.Text)

            'pour masquer et afficher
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
            'marquer la matiere ou le niveau
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' This level has a single answer box.
            Reponse2.Visible = False
            Reponse.Visible = True

            ReponseOk.Text = ("")
            Reponse.Text = ("")
            Reponse2.Text = ("")
            ' Reponse2Ok is emptied so a level 0 decimal-part answer cannot carry over into this
            ' record.
            Reponse2Ok.Text = ("")

        End If
        ' Level 2 asks which of two decimals is larger.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Addition et soustraction

            Dim NombreA As Integer
            Dim NombreB As Integer
            Dim NombreC As Integer
            Dim NombreD As Integer
            Dim NombreE As Integer
            Dim NombreF As Integer

            Randomize()
            NombreA = Int(100 * (Rnd() + 0))
            NombreB = Int(50 * (Rnd() + 0)) + 1
            NombreC = Int(100 * (Rnd() + 0))
            NombreD = Int(50 * (Rnd() + 0)) + 1
            NombreE = Int(5 * (Rnd() + 0))

            Nombre1.Text = Math.Round(NombreA / NombreB, 3)
            Nombre2.Text = Math.Round(NombreC / NombreD, 3)

            ' The expected answer is the greater quotient: 4.625 against 2.333 gives 4.625. Equal
            ' values give that shared value.
            Tampon1Ok.Text = Math.Max(Math.Round(NombreA / NombreB, 3), Math.Round(NombreC / NombreD, 3))

            NombreF = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            NombreD = ListView10.Items.Count
            ' Here NombreB indexes ListView11 and NombreA indexes ListView12. Each index is drawn
            ' from its own list's count, so it stays in range.
            NombreB = ListView11.Items.Count
            NombreA = ListView12.Items.Count
            NombreC = ListView13.Items.Count
            NombreE = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            NombreF = Int(NombreF * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            NombreD = Int(NombreD * (Rnd() + 0))
            NombreB = Int(NombreB * (Rnd() + 0))
            NombreA = Int(NombreA * (Rnd() + 0))
            NombreC = Int(NombreC * (Rnd() + 0))
            NombreE = Int(NombreE * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items.Item(NombreF)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(NombreD)
            QuestionDivision = ListView11.Items.Item(NombreB)
            QuestionDivisionN3 = ListView12.Items.Item(NombreA)
            PrimaryQuestionNombreDecimal = ListView13.Items.Item(NombreC)
            Nom = ListView16.Items.Item(u)
            ' The prompt is column 4, the first number, column 5, then the second number. Column 6
            ' is read at timeout, so the chosen ListView13 row needs at least seven sub-items.
            OperationFait.Text = (PrimaryQuestionNombreDecimal.SubItems(4).Text) & (Nombre1.Text + PrimaryQuestionNombreDecimal.SubItems(5).Text + Nombre2.Text)

            'pour masquer et afficher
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
            'marquer la matiere ou le niveau
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ("")
            Reponse.Text = ("")
            Reponse2.Text = ("")
            Reponse2Ok.Text = ("")

        End If

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 interval and lowers Chrono by one through implicit text-number
    ''' conversion. At zero the question ends: the timer stops, the fail image and time-up text
    ''' show, and the correct answer is revealed. A row is then added to ListView1, and the whole
    ''' list is written to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' ListView4 row 1 supplies the remark (column 0) and the points (column 1) given for a
            ' timed-out question.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Elapsed time is the starting count minus the remaining count. Chrono is 0 here, so
            ' the result equals the start value: 30 gives 30.
            Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text) - (Chrono.Text)
            ' Copies the hidden expected answer into a visible label so the correct statement can
            ' be built.
            ReponseOk.Text = Tampon1Ok.Text

            ' Each level builds two lines from the same ListView13 columns: EnonceFait with the
            ' pupil's input and ReponseEnonce with the expected values.
            If NiveauFait.SelectedIndex = 0 Then
                Reponse2Ok.Text = Tampon2Ok.Text
                Reponse2.Visible = True
                ' Level 0 places columns 2 and 3 before the integer part and the decimal part.
                EnonceFait.Text = (PrimaryQuestionNombreDecimal.SubItems(2).Text) & (Reponse.Text) & (PrimaryQuestionNombreDecimal.SubItems(3).Text) & (Reponse2.Text)
                ReponseEnonce.Text = (PrimaryQuestionNombreDecimal.SubItems(2).Text) & (ReponseOk.Text) & (PrimaryQuestionNombreDecimal.SubItems(3).Text) & (Reponse2Ok.Text)
            End If
            If NiveauFait.SelectedIndex = 1 Then
                Reponse2.Visible = False
                EnonceFait.Text = _
                    (Nombre1.Text) & (" ") & (Signe.Text) & (" ") & (Nombre2.Text) & (" = ") & (Reponse.Text)
                ReponseEnonce.Text = _
                    (Nombre1.Text) & (" ") & (Signe.Text) & (" ") & (Nombre2.Text) & (" = ") & (ReponseOk.Text)
            End If
            If NiveauFait.SelectedIndex = 2 Then
                Reponse.Visible = False
                ' Level 2 uses column 6 as the prefix of its single answer.
                EnonceFait.Text = (PrimaryQuestionNombreDecimal.SubItems(6).Text) & (Reponse.Text)
                ReponseEnonce.Text = (PrimaryQuestionNombreDecimal.SubItems(6).Text) & (ReponseOk.Text)
            End If

            ' Both branches add the same 15-column row in this order: date, user, subject, lesson,
            ' level, operation, and the encrypted answer. After those come the encrypted expected
            ' answer, both statements, remark, time, points, and the two second-box values.
            If ListView1.Items.Count = 0 Then
                Dim x As ListViewItem
                x = ListView1.Items.Add(DateDuJour.Text)
                x.SubItems.Add(NomUtilisateur.Text)
                x.SubItems.Add(MatiereFait.Text)
                x.SubItems.Add(LessonFait.Text)
                x.SubItems.Add(NiveauFait.Text)
                x.SubItems.Add(OperationFait.Text)
                'VERSION CODER
                '----------------------
                'VOICI LES REPONSE Répondu
                Dim key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim IV() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tabreponse() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The answer is encrypted with DES, which needs an 8-byte key and IV, so those
                ' strings must encode to exactly 8 bytes. The result is stored as Base64, whose
                ' alphabet has no '|', so the file separator stays unambiguous.
                Dim DESprovider As New System.Security.Cryptography.DESCryptoServiceProvider
                DESprovider.Key = key
                DESprovider.IV = IV

                Dim Coder As System.Security.Cryptography.ICryptoTransform
                Dim ReponseOctets As Byte()
                Dim ReponseOkOctets As Byte()
                Coder = DESprovider.CreateEncryptor
                ' TransformFinalBlock encrypts the whole input in one call and pads it to the
                ' 8-byte block size, so an empty answer still yields one block.
                ReponseOctets = Coder.TransformFinalBlock(tabreponse, 0, tabreponse.Length)
                reponseCoder = Convert.ToBase64String(ReponseOctets)
                x.SubItems.Add(reponseCoder)


                'versionCoder
                Dim keyOk() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim IVOk() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' The expected answer goes through the same encryption with its own provider and
                ' transform.
                Dim tabreponseOk() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim DESproviderOk As New System.Security.Cryptography.DESCryptoServiceProvider
                DESproviderOk.Key = keyOk
                DESproviderOk.IV = IVOk

                Dim CoderOk As System.Security.Cryptography.ICryptoTransform
                CoderOk = DESproviderOk.CreateEncryptor
                ReponseOkOctets = CoderOk.TransformFinalBlock(tabreponseOk, 0, tabreponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(ReponseOkOctets)

                x.SubItems.Add(reponseOkCoder)
                x.SubItems.Add(EnonceFait.Text)
                x.SubItems.Add(ReponseEnonce.Text)
                x.SubItems.Add(Observation.Text)
                x.SubItems.Add(Temps.Text)
                x.SubItems.Add(Point.Text)
                ' The Reponse2 columns only carry values at level 0.
                x.SubItems.Add(Reponse2.Text)
                x.SubItems.Add(Reponse2Ok.Text)
                x = Nothing
            Else
                Dim Ligne As ListViewItem
                Ligne = ListView1.Items.Add(DateDuJour.Text)
                Ligne.SubItems.Add(NomUtilisateur.Text)
                Ligne.SubItems.Add(MatiereFait.Text)
                Ligne.SubItems.Add(LessonFait.Text)
                Ligne.SubItems.Add(NiveauFait.Text)
                Ligne.SubItems.Add(OperationFait.Text)
                'VERSION CODER
                '----------------------
                'VOICI LES REPONSE Répondu
                Dim key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim IV() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tabreponse() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim DESprovider As New System.Security.Cryptography.DESCryptoServiceProvider
                DESprovider.Key = key
                DESprovider.IV = IV

                Dim Coder As System.Security.Cryptography.ICryptoTransform
                Dim ReponseOctets As Byte()
                Dim ReponseOkOctets As Byte()
                Coder = DESprovider.CreateEncryptor
                ReponseOctets = Coder.TransformFinalBlock(tabreponse, 0, tabreponse.Length)
                reponseCoder = Convert.ToBase64String(ReponseOctets)
                Ligne.SubItems.Add(reponseCoder)


                'versionCoder
                Dim keyOk() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim IVOk() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tabreponseOk() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim DESproviderOk As New System.Security.Cryptography.DESCryptoServiceProvider
                DESproviderOk.Key = keyOk
                DESproviderOk.IV = IVOk

                Dim CoderOk As System.Security.Cryptography.ICryptoTransform
                CoderOk = DESproviderOk.CreateEncryptor
                ReponseOkOctets = CoderOk.TransformFinalBlock(tabreponseOk, 0, tabreponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(ReponseOkOctets)
                Ligne.SubItems.Add(reponseOkCoder)
                Ligne.SubItems.Add(EnonceFait.Text)
                Ligne.SubItems.Add(ReponseEnonce.Text)
                Ligne.SubItems.Add(Observation.Text)
                Ligne.SubItems.Add(Temps.Text)
                Ligne.SubItems.Add(Point.Text)
                Ligne.SubItems.Add(Reponse2.Text)
                Ligne.SubItems.Add(Reponse2Ok.Text)
                Ligne = Nothing
            End If
            ' Prepares the header fields for the next record with the current date-time and the
            ' login from the Identification form.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ("")
            Reponse.Text = ("")
            ReponseOk.Text = ("")
            EnonceFait.Text = ("")
            ReponseEnonce.Text = ("")
            Observation.Text = ("")
            Point.Text = ("")
            Reponse2.Text = ("")
            Reponse2Ok.Text = ("")
            Nombre1.Text = ("")
            Nombre2.Text = ("")

            ' A StreamWriter opened without append overwrites textfile1, so each timeout rewrites
            ' every ListView1 row as one pipe-joined line of 15 columns. A row with fewer
            ' sub-items would throw here.
            Dim k As New IO.StreamWriter(textfile1)
            For Each x As ListViewItem In ListView1.Items
                k.WriteLine(x.Text & ("|") & x.SubItems(1).Text & ("|") & x.SubItems(2).Text & ("|") & x.SubItems(3).Text & ("|") & x.SubItems(4).Text & ("|") & x.SubItems(5).Text & ("|") & x.SubItems(6).Text & ("|") & x.SubItems(7).Text & ("|") & x.SubItems(8).Text & ("|") & x.SubItems(9).Text & ("|") & x.SubItems(10).Text & ("|") & x.SubItems(11).Text & ("|") & x.SubItems(12).Text & ("|") & x.SubItems(13).Text & ("|") & x.SubItems(14).Text)
            Next
            k.Close()
            ' BtnOperation is re-enabled for the next question; NiveauFait was unlocked earlier in
            ' this block.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Handles both answer boxes, so any change to either one, typed or set by code, enables
    ''' BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged, Reponse2.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
