Imports System.IO
Imports System.security.Cryptography
Imports System.Text
Partial Public Class PrimaireDevoirLettreMot
    Inherits System.Windows.Forms.Form

    Dim item4 As ListViewItem

    ''' <summary>
    ''' Starts a new question for the level chosen in NiveauFait (0, 1 or 2). Each branch starts the
    ''' countdown, draws two numbers and a random row of ListView5, then locks the level list and
    ''' the start button until Timer1_Tick ends the round. Any other index does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown's start value comes from row 0, column 2 of ListView4. Timer1_Tick
            ' later subtracts the remaining count from this same cell to get the elapsed time.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim de1 As Integer
            Randomize() '( Cette fonction stabilise la génération des ndre aléatoires dans une séquence)
            ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) gives a factor from 0 to 19. The
            ' "+ 0" changes nothing.
            de1 = Int(20 * (Rnd() + 0)) '20 premieres table de multiplication
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre1 is built as a multiple of Nombre2: for example, Nombre2 = 7 and factor 12
            ' give Nombre1 = 84. The product works because the text is converted to a number at
            ' run time.
            Nombre1.Text = Nombre2.Text * de1
            ' ListView5 uses the full Count, so Int(Count * Rnd()) yields an index from 0 to Count
            ' - 1. For example, Count 10 and Rnd 0.95 give 9. If ListView5 is empty the index is 0
            ' and Items(0) throws.
            i = (ListView5.Items.Count)
            y = (ListView6.Items.Count - 1)
            z = (ListView7.Items.Count - 1)
            de1 = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)
            d = (ListView17.Items.Count - 1)

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            de1 = Int(de1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' QuestionLettreMot keeps the drawn row for the whole round. Timer1_Tick reads its
            ' statement column when time runs out, so it must be set before the timer first
            ' reaches zero.
            QuestionLettreMot = ListView5.Items(i)
            ' Level 0 reads the question from column 0 and the expected answer from column 1. The
            ' answer waits in Tampon1Ok and is only copied to ReponseOk at timeout, so it is not
            ' shown during the round.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' The Reste box stays hidden at this level, but it is still cleared below, so the
            ' saved record gets an empty remainder.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() '( Cette fonction stabilise la génération des ndre aléatoires dans une séquence)

            ' Level 1 draws Nombre1 from 0 to 9999 and Nombre2 from 1 to 100 independently. Unlike
            ' level 0, the pair is not built so that one divides the other.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            y = (ListView6.Items.Count - 1)
            z = (ListView7.Items.Count - 1)
            k = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionLettreMot = ListView5.Items(i)
            ' Level 1 takes its question and answer from columns 3 and 4. It is the only level
            ' that shows the Reste box.
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() '( Cette fonction stabilise la génération des ndre aléatoires dans une séquence)

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            y = (ListView6.Items.Count - 1)
            z = (ListView7.Items.Count - 1)
            k = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionLettreMot = ListView5.Items(i)
            ' Level 2 builds the question by putting column 7 before column 6, and takes the
            ' expected answer from column 8.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text & QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Counts down one unit per tick. When Chrono reaches 0, it reveals the expected answer,
    ''' appends one result row to ListView1 and rewrites the whole result file from ListView1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds its count as text; the -= and the comparison with 0 convert it to a number
        ' and back. A start value of 0 or below steps past 0, so the round never closes.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ' The statement column depends on the level: 2 for level 0, 5 for level 1 and 9
                ' for level 2. EnonceFait joins that statement with the pupil's answer, and
                ' ReponseEnonce joins it with the expected answer.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(2).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(5).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(9).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text & ReponseOk.Text
            End If

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Observation and points both come from row 1 of ListView4, columns 0 and 1, so every
            ' timed-out round gets the same values.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the elapsed time equals the full start value from ListView4:
            ' for example, 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            ' Both branches build the same 15-column row: date, user, subject, lesson, level,
            ' question, encrypted answer, encrypted expected answer, the two statements,
            ' observation, time, points, remainder and ResteOk.
            If ListView1.Items.Count = 0 Then
                Dim item2 As ListViewItem
                Dim donnee() As Byte
                Dim codageCle() As Byte
                Dim provider As DESCryptoServiceProvider
                Dim transforme As ICryptoTransform
                Dim codage() As Byte

                item2 = ListView1.Items.Add(DateDuJour.Text)
                item2.SubItems.Add(NomUtilisateur.Text)
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)

                donnee = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The key string gives 8 UTF-8 bytes, the 64-bit key that DES requires. The same
                ' bytes also serve as the IV, so a given text always encrypts to the same Base64.
                codageCle = Encoding.UTF8.GetBytes("abcde123")
                provider = New DESCryptoServiceProvider
                provider.Key = codageCle
                provider.IV = codageCle

                transforme = provider.CreateEncryptor()
                ' TransformFinalBlock pads the data to whole 8-byte blocks, so even an empty
                ' answer yields one block, which is 12 Base64 characters. Base64 never contains
                ' '|', so these fields cannot split the saved line.
                codage = transforme.TransformFinalBlock(donnee, 0, donnee.Length)
                reponseCoder = Convert.ToBase64String(codage)
                item2.SubItems.Add(reponseCoder)


                Dim donneeOk() As Byte
                Dim codageCleOk() As Byte
                Dim providerOk As DESCryptoServiceProvider
                Dim transformeOk As ICryptoTransform
                Dim codageOk() As Byte

                ' The expected answer is encrypted the same way, with its own provider and the
                ' same key and IV, and stored in the next column.
                donneeOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
                codageCleOk = Encoding.UTF8.GetBytes("abcde123")
                providerOk = New DESCryptoServiceProvider
                providerOk.Key = codageCleOk
                providerOk.IV = codageCleOk

                transformeOk = providerOk.CreateEncryptor()
                codageOk = transformeOk.TransformFinalBlock(donneeOk, 0, donneeOk.Length)
                reponseOkCoder = Convert.ToBase64String(codageOk)
                item2.SubItems.Add(reponseOkCoder)


                item2.SubItems.Add(EnonceFait.Text)
                item2.SubItems.Add(ReponseEnonce.Text)
                item2.SubItems.Add(Observation.Text)
                item2.SubItems.Add(Temps.Text)
                item2.SubItems.Add(Point.Text)
                ' Reste was cleared when the question started at levels 0 and 2, so only level 1
                ' can save a remainder typed by the pupil.
                item2.SubItems.Add(Reste.Text)
                item2.SubItems.Add(ResteOk.Text)
                item2 = Nothing
            Else
                Dim item2 As ListViewItem
                Dim donnee() As Byte
                Dim codageCle() As Byte
                Dim provider As DESCryptoServiceProvider
                Dim transforme As ICryptoTransform
                Dim codage() As Byte

                item2 = ListView1.Items.Add(DateDuJour.Text)
                item2.SubItems.Add(NomUtilisateur.Text)
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)

                donnee = Encoding.UTF8.GetBytes(Reponse.Text)
                codageCle = Encoding.UTF8.GetBytes("abcde123")
                provider = New DESCryptoServiceProvider
                provider.Key = codageCle
                provider.IV = codageCle

                transforme = provider.CreateEncryptor()
                codage = transforme.TransformFinalBlock(donnee, 0, donnee.Length)
                reponseCoder = Convert.ToBase64String(codage)
                item2.SubItems.Add(reponseCoder)


                Dim donneeOk() As Byte
                Dim codageCleOk() As Byte
                Dim providerOk As DESCryptoServiceProvider
                Dim transformeOk As ICryptoTransform
                Dim codageOk() As Byte

                donneeOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
                codageCleOk = Encoding.UTF8.GetBytes("abcde123")
                providerOk = New DESCryptoServiceProvider
                providerOk.Key = codageCleOk
                providerOk.IV = codageCleOk

                transformeOk = providerOk.CreateEncryptor()
                codageOk = transformeOk.TransformFinalBlock(donneeOk, 0, donneeOk.Length)
                reponseOkCoder = Convert.ToBase64String(codageOk)
                item2.SubItems.Add(reponseOkCoder)


                item2.SubItems.Add(EnonceFait.Text)
                item2.SubItems.Add(ReponseEnonce.Text)
                item2.SubItems.Add(Observation.Text)
                item2.SubItems.Add(Temps.Text)
                item2.SubItems.Add(Point.Text)
                item2.SubItems.Add(Reste.Text)
                item2.SubItems.Add(ResteOk.Text)
                item2 = Nothing
            End If

            ' Prepares the fields for the next record: a fresh date and the login name read from
            ' the Identification form.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse. The later
            ' BtnReponse.Enabled = False must stay after this line to leave the button disabled.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""


            ' Opening a StreamWriter on a path overwrites the file, so every row of ListView1 is
            ' written again each round, one '|'-separated line per row with columns 0 to 14. A '|'
            ' inside a plain text field, such as the name or the question, would shift that line's
            ' columns.
            Dim TampLoc1 As New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                TampLoc1.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)

            Next
            TampLoc1.Close()
            BtnReponse.Enabled = False
            ' Only now can a new question start; NiveauFait was already re-enabled above.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text, including clearing it from code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
