Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirSoustraction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label whose text is placed between the two operands when the timed-out question is rewritten
    ''' into OperationFait for the history row.
    ''' </summary>
    Friend WithEvents Signe As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts a new subtraction question for the level chosen in NiveauFait (SelectedIndex 0, 1 or
    ''' 2). It starts the countdown, draws two operands, picks random rows from the question lists,
    ''' builds the question text, and locks the controls until Timer1_Tick ends the round. Any other
    ''' index does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown starts from the third column of the first ListView4 row; Timer1_Tick
            ' later subtracts the remaining value from this same cell to get the time spent.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim hasard1 As Integer
            Dim hasard2 As Integer
            ' Randomize reseeds Rnd from the system timer, so each click gives a different
            ' sequence.
            Randomize()
            ' Rnd returns a value in [0, 1), so hasard2 is 0..9 and hasard1 is 10..59.
            hasard2 = Int(10 * (Rnd() + 0))
            hasard1 = Int(50 * (Rnd() + 0)) + 10
            ' Operands are built as a sum and a difference around hasard1, so the answer is always
            ' 2 × hasard2 (0..18) and Nombre2 is never below 1; for example hasard1 = 30 and
            ' hasard2 = 4 give 34 − 26 = 8.
            Nombre1.Text = hasard1 + hasard2
            Nombre2.Text = hasard1 - hasard2
            ' Each list's item count is turned below into a random index in 0..count−1. Every list
            ' must therefore hold at least one item, or the Items(index) lookup throws.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' hasard2 is reused as the ListView8 index only after the operands are written, so
            ' moving this line earlier would change the question.
            hasard2 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            ' Int(count × Rnd) is a uniform index from 0 to count − 1; for example a count of 5
            ' gives 0..4.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            hasard2 = Int(hasard2 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            ' These rows are kept in form fields so Timer1_Tick can read their column texts when
            ' it builds the full statement at timeout.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(hasard2)
            PrimaryQuestionSoustraction = ListView9.Items(x)
            PrimaryQuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' At this level the question is the first column of the chosen ListView9 row, followed
            ' by "Nombre1 - Nombre2".
            OperationFait.Text = PrimaryQuestionSoustraction.SubItems(0).Text & Nombre1.Text & " - " & Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation and NiveauFait stay disabled until the countdown reaches zero, so the
            ' level and operands cannot change mid-round.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            ' If Reponse still holds text, clearing it raises Reponse_TextChanged, which enables
            ' BtnReponse again right after the line above disabled it.
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim hasard2 As Integer
            Dim hasard3 As Integer

            Randomize()
            ' hasard3 is 0..49 and hasard2 is 50..1049, so the answer 2 × hasard3 is 0..98; for
            ' example 400 and 7 give 407 − 393 = 14.
            hasard3 = Int(50 * (Rnd() + 0))
            hasard2 = Int(1000 * (Rnd() + 0)) + 50
            Nombre1.Text = hasard2 + hasard3
            Nombre2.Text = hasard2 - hasard3
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            hasard3 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            hasard3 = Int(hasard3 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(hasard3)
            PrimaryQuestionSoustraction = ListView9.Items(x)
            PrimaryQuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' Columns 1, 2 and 3 of the ListView9 row wrap the two numbers into a worded question.
            OperationFait.Text = PrimaryQuestionSoustraction.SubItems(1).Text & Nombre1.Text & PrimaryQuestionSoustraction.SubItems(2).Text & Nombre2.Text & PrimaryQuestionSoustraction.SubItems(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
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

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim hasard2 As Integer
            Dim hasard3 As Integer
            Randomize()
            ' hasard2 is 50..99 and hasard3 is 100..10099, so the answer 2 × hasard2 is 100..198
            ' and Nombre2 is at least 1; for example 5000 and 60 give 5060 − 4940 = 120.
            hasard2 = Int(50 * (Rnd() + 0)) + 50
            hasard3 = Int(10000 * (Rnd() + 0)) + 100
            Nombre1.Text = hasard3 + hasard2
            Nombre2.Text = hasard3 - hasard2
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            hasard2 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            hasard2 = Int(hasard2 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(hasard2)
            PrimaryQuestionSoustraction = ListView9.Items(x)
            PrimaryQuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' A random name from ListView16 opens the question, and columns 0..2 of the ListView10
            ' row surround the numbers.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionSoustractionN3.SubItems(0).Text & Nombre1.Text & PrimaryQuestionSoustractionN3.SubItems(1).Text & Nombre2.Text & PrimaryQuestionSoustractionN3.SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts down one step per tick. At zero it ends the round, builds the correct answer and the
    ''' full statements, appends a history row to ListView1, rewrites the whole history file, and
    ''' re-enables BtnOperation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds a number as text; it is converted implicitly, decremented and written back.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Observation and Point come from the second ListView4 row, so every timed-out round
            ' gets the same remark and score.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Because Chrono is 0 here, the time recorded always equals the starting value from
            ' ListView4.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Val reads the leading number of each operand, so ReponseOk is their difference; for
            ' example 34 and 26 give 8.
            ReponseOk.Text = (Val(Nombre1.Text) - Val(Nombre2.Text))
            ' The worded question is replaced by the bare "Nombre1 Signe Nombre2" form before it
            ' is stored.
            OperationFait.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text
            ' The branches below compare the level's displayed text to 1, 2 and 3, while
            ' BtnOperation_Click uses SelectedIndex.
            If NiveauFait.Text = 1 Then
                EnonceFait.Text = Nombre1.Text & " - " & Nombre2.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " - " & Nombre2.Text & " = " & ReponseOk.Text
            End If
            If NiveauFait.Text = 2 Then
                ' Column 4 of the ListView9 row opens the statement, and column 5 follows each
                ' number and the answer.
                EnonceFait.Text = PrimaryQuestionSoustraction.SubItems(4).Text & Nombre1.Text _
                & PrimaryQuestionSoustraction.SubItems(5).Text & " - " & Nombre2.Text & PrimaryQuestionSoustraction.SubItems(5).Text & " = " _
                & Reponse.Text & PrimaryQuestionSoustraction.SubItems(5).Text

                ReponseEnonce.Text = PrimaryQuestionSoustraction.SubItems(4).Text & Nombre1.Text _
                & PrimaryQuestionSoustraction.SubItems(5).Text & " - " & Nombre2.Text _
                 & PrimaryQuestionSoustraction.SubItems(5).Text & " = " & ReponseOk.Text _
                & PrimaryQuestionSoustraction.SubItems(5).Text
            End If
            If NiveauFait.Text = 3 Then
                ' Same layout as level 2, but it uses columns 3 and 4 of the ListView10 row chosen
                ' at start.
                EnonceFait.Text = PrimaryQuestionSoustractionN3.SubItems(3).Text & Nombre1.Text _
                    & PrimaryQuestionSoustractionN3.SubItems(4).Text & " - " _
                    & Nombre2.Text & PrimaryQuestionSoustractionN3.SubItems(4).Text & " = " & Reponse.Text _
                    & PrimaryQuestionSoustractionN3.SubItems(4).Text
                ReponseEnonce.Text = PrimaryQuestionSoustractionN3.SubItems(3).Text & Nombre1.Text _
                                & PrimaryQuestionSoustractionN3.SubItems(4).Text & " - " & Nombre2.Text _
                                & PrimaryQuestionSoustractionN3.SubItems(4).Text & " = " & ReponseOk.Text _
                                & PrimaryQuestionSoustractionN3.SubItems(4).Text
            End If


            ' Both branches add the same 15-column row: date, user, subject, lesson, level,
            ' operation, the two encoded answers, the two statements, observation, time, points,
            ' and the two second-answer fields.
            If ListView1.Items.Count = 0 Then
                Dim item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)


                ' The typed answer is turned into UTF-8 bytes, encrypted with DES, and stored as
                ' Base64 text.
                Dim reponseOctets As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider
                Dim crypto As ICryptoTransform
                Dim reponseCryptee As Byte()

                ' Key and IV are the same 8 bytes, so equal answers always give the same Base64
                ' text.
                DES.Key = cle
                DES.IV = cle

                crypto = DES.CreateEncryptor
                ' With the provider's default padding, even a short answer fills a whole 8-byte
                ' block; for example "18" becomes 8 bytes, or 12 Base64 characters.
                reponseCryptee = crypto.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
                reponseCoder = Convert.ToBase64String(reponseCryptee)
                item.SubItems.Add(reponseCoder)

                ' The correct answer is encoded the same way, so both stored answers can be
                ' compared without decoding.
                Dim reponseOkOctets As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New DESCryptoServiceProvider
                Dim crypto1 As ICryptoTransform
                Dim reponseOkCryptee As Byte()

                DES1.Key = cle1
                DES1.IV = cle1

                crypto1 = DES1.CreateEncryptor
                reponseOkCryptee = crypto1.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCryptee)
                item.SubItems.Add(reponseOkCoder)


                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reponse2.Text)
                item.SubItems.Add(Reponse2Ok.Text)
            Else
                Dim item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                Dim reponseOctets As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider
                Dim crypto As ICryptoTransform
                Dim reponseCryptee As Byte()

                DES.Key = cle
                DES.IV = cle

                crypto = DES.CreateEncryptor
                reponseCryptee = crypto.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
                reponseCoder = Convert.ToBase64String(reponseCryptee)
                item.SubItems.Add(reponseCoder)

                Dim reponseOkOctets As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New DESCryptoServiceProvider
                Dim crypto1 As ICryptoTransform
                Dim reponseOkCryptee As Byte()

                DES1.Key = cle1
                DES1.IV = cle1

                crypto1 = DES1.CreateEncryptor
                reponseOkCryptee = crypto1.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCryptee)
                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reponse2.Text)
                item.SubItems.Add(Reponse2Ok.Text)
            End If
            ' Reset for the next row: the date is refreshed, and the user name is copied from the
            ' Login field of the Identification form.
            DateDuJour.Text = System.DateTime.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            ' Opening StreamWriter on the path replaces the file, so each timeout rewrites every
            ' ListView1 row, not only the new one.
            Dim filewriter As New StreamWriter(textfile1)
            ' Each row is written as 15 fields joined by "|". Every row, including rows loaded
            ' earlier, needs at least 14 subitems, or SubItems(14) throws.
            For Each itemListview As ListViewItem In ListView1.Items
                filewriter.WriteLine(itemListview.Text & "|" & itemListview.SubItems(1).Text & "|" & itemListview.SubItems(2).Text & "|" & itemListview.SubItems(3).Text & "|" _
                & itemListview.SubItems(4).Text & "|" & itemListview.SubItems(5).Text & "|" & itemListview.SubItems(6).Text & "|" & itemListview.SubItems(7).Text & "|" _
                 & itemListview.SubItems(8).Text & "|" & itemListview.SubItems(9).Text & "|" & itemListview.SubItems(10).Text & "|" & itemListview.SubItems(11).Text & "|" _
               & itemListview.SubItems(12).Text & "|" & itemListview.SubItems(13).Text & "|" & itemListview.SubItems(14).Text)
            Next
            filewriter.Close()
            ' This runs after Reponse is cleared, so the TextChanged handler cannot re-enable
            ' BtnReponse afterwards.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the answer box, including clearing it from code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
