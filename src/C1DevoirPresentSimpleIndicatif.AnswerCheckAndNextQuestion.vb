Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 text of the DES-encrypted typed answer for the row being logged. Each click
    ''' of BtnReponse overwrites it before it is added as column 6 of the ListView1 row.
    ''' </summary>
    Private reponseCoder As String
    ''' <summary>
    ''' Same as reponseCoder, but for the expected answer taken from ReponseOk. It is stored as
    ''' column 7 of the row.
    ''' </summary>
    Private reponseOkCoder As String

    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Marks the current question, then logs and saves it. NiveauFait.SelectedIndex picks one of
    ''' five branches. Each branch builds two sentences from its own pair of question columns,
    ''' compares the typed answer with the expected one, stops Timer1 and shows the found or missed
    ''' feedback. Then a 15-column row is appended to ListView1, the form fields are cleared, each
    ''' ListView1 row is rewritten to textfile1, and the button disables itself. With no category
    ''' selected (index -1), no branch runs, and the row is logged from whatever text the fields
    ''' already hold.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Category 0 uses columns 1 and 3. The question was shown as columns 0 to 3 joined
        ' together, so here the place of column 2 is taken by the typed answer in EnonceFait and
        ' by the expected answer in ReponseEnonce.
        If NiveauFait.SelectedIndex = 0 Then

            ' ReponseOk is filled only at this point, because both handlers that start a question
            ' clear it.
            ReponseOk.Text = Tampon1Ok.Text
            ' Parts are joined with + and no added spaces. With parts "Nous " and " contents." and
            ' the answer "sommes", the sentence reads "Nous sommes contents.".
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(3).Text

            ' Exactly one of this test and the <> test below runs. So each submission ends with
            ' Timer1 stopped and with BtnOperation and NiveauFait enabled again for the next
            ' question.
            If Reponse.Text = Tampon1Ok.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                ' Row 0 of ListView4 (OptionResultat.txt) supplies the remark and score for a
                ' right answer, and row 1 supplies them for a wrong one. That file therefore needs
                ' at least two lines.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' String minus string works through implicit numeric conversion: the time limit in
                ' column 2 minus the value left in Chrono. With a limit of 60 and Chrono at 45,
                ' Temps shows 15. A non-numeric value in either one throws InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                ' On a wrong answer, the remark and score come from row 1, but the elapsed time is
                ' still computed from the limit in row 0. That is the same limit loaded into
                ' Chrono when the question started.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If


        End If


        ' Category 1 reads columns 5 and 7 around the answer. This matches the question drawn from
        ' columns 5 to 7, with the answer in column 8.
        If NiveauFait.SelectedIndex = 1 Then


            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(7).Text


            If Reponse.Text = Tampon1Ok.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If


        End If

        ' Categories 2 to 4 compare against ReponseOk rather than Tampon1Ok. ReponseOk was set to
        ' Tampon1Ok on the line just above, so the outcome is the same as in categories 0 and 1.
        If NiveauFait.SelectedIndex = 2 Then


            ReponseOk.Text = Tampon1Ok.Text
            ' Columns 9 and 11 frame the answer. Categories 3 and 4 below use 13/15 and 17/19,
            ' each pair four columns after the previous one.
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(11).Text

            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True


                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If


        End If

        If NiveauFait.SelectedIndex = 3 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(15).Text

            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True


                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Category 4 reads columns 17 and 19, the highest sentence columns this handler uses.
        If NiveauFait.SelectedIndex = 4 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(19).Text

            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True


                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If


            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        ' Both branches build the same row; the empty-list test only changes the local names.
        ' Columns 0 to 5 hold the date, user, subject, lesson, category text and question. Columns
        ' 6 and 7 hold the two encrypted answers, and 8 and 9 the two sentences. Columns 10 to 14
        ' hold the remark, time, score, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            Dim item01 As ListViewItem

            ' ListView1 also holds the rows read from GestionDevoirCycle1.txt at load, so the new
            ' row is appended after them.
            item01 = ListView1.Items.Add(DateDuJour.Text)
            item01.SubItems.Add(NomUtilisateur.Text)

            item01.SubItems.Add(MatiereFait.Text)
            item01.SubItems.Add(LessonFait.Text)
            item01.SubItems.Add(NiveauFait.Text)
            item01.SubItems.Add(OperationFait.Text)


            ' The typed answer is UTF-8 encoded first. An accented letter such as é takes two
            ' bytes, so "été" is five bytes before encryption.
            Dim key0 As [Byte]() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' This eight-character ASCII literal gives exactly eight UTF-8 bytes, the key size DES
            ' requires. The same bytes serve as both key and IV.
            Dim checkHashing0 As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des0 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            des0.Key = checkHashing0
            des0.IV = checkHashing0
            ' With the default CBC mode and PKCS7 padding, the output is a whole number of 8-byte
            ' blocks. A full extra block is added whenever the input already fills its last block.
            Dim encrypt0 As ICryptoTransform = des0.CreateEncryptor()

            ' TransformFinalBlock handles the whole answer in one call. A 5-byte answer gives 8
            ' bytes, an 8-byte answer gives 16, and an empty answer still gives one 8-byte block
            ' of padding.
            Dim buff0 As [Byte]() = encrypt0.TransformFinalBlock(key0, 0, key0.Length)
            ' Base64 turns each 3 bytes into 4 characters, padding the last group, so 8 bytes
            ' become 12 characters and 16 bytes become 24. Because the key and IV are fixed, the
            ' same answer always yields the same text.
            Dim Base64String0 As String = Convert.ToBase64String(buff0)
            reponseCoder = Base64String0

            item01.SubItems.Add(reponseCoder)


            ' The expected answer goes through the same steps with a fresh provider. So when the
            ' typed and expected answers are equal, columns 6 and 7 hold equal text.
            Dim key1 As [Byte]() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim checkHashing1 As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            des1.Key = checkHashing1
            des1.IV = checkHashing1
            Dim encrypt1 As ICryptoTransform = des1.CreateEncryptor()

            Dim buff1 As [Byte]() = encrypt1.TransformFinalBlock(key1, 0, key1.Length)
            Dim Base64String1 As String = Convert.ToBase64String(buff1)
            reponseOkCoder = Base64String1

            item01.SubItems.Add(reponseOkCoder)


            item01.SubItems.Add(EnonceFait.Text)
            item01.SubItems.Add(ReponseEnonce.Text)
            item01.SubItems.Add(Observation.Text)
            item01.SubItems.Add(Temps.Text)
            item01.SubItems.Add(Point.Text)
            item01.SubItems.Add(Reste.Text)
            item01.SubItems.Add(ResteOk.Text)
            ' This clears only the local reference; the row stays in ListView1.
            item01 = Nothing

        Else

            ' Mirrors the branch above column for column.
            Dim item02 As ListViewItem

            item02 = ListView1.Items.Add(DateDuJour.Text)
            item02.SubItems.Add(NomUtilisateur.Text)

            item02.SubItems.Add(MatiereFait.Text)
            item02.SubItems.Add(LessonFait.Text)
            item02.SubItems.Add(NiveauFait.Text)
            item02.SubItems.Add(OperationFait.Text)



            Dim key2 As [Byte]() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim checkHashing2 As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            des2.Key = checkHashing2
            des2.IV = checkHashing2
            Dim encrypt2 As ICryptoTransform = des2.CreateEncryptor()

            Dim buff2 As [Byte]() = encrypt2.TransformFinalBlock(key2, 0, key2.Length)
            Dim Base64String2 As String = Convert.ToBase64String(buff2)
            reponseCoder = Base64String2


            item02.SubItems.Add(reponseCoder)

            Dim key3 As [Byte]() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim checkHashing3 As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des3 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            des3.Key = checkHashing3
            des3.IV = checkHashing3
            Dim encrypt3 As ICryptoTransform = des3.CreateEncryptor()

            Dim buff3 As [Byte]() = encrypt3.TransformFinalBlock(key3, 0, key3.Length)
            Dim Base64String3 As String = Convert.ToBase64String(buff3)
            reponseOkCoder = Base64String3

            item02.SubItems.Add(reponseOkCoder)

            item02.SubItems.Add(EnonceFait.Text)
            item02.SubItems.Add(ReponseEnonce.Text)
            item02.SubItems.Add(Observation.Text)
            item02.SubItems.Add(Temps.Text)
            item02.SubItems.Add(Point.Text)
            item02.SubItems.Add(Reste.Text)
            item02.SubItems.Add(ResteOk.Text)
            item02 = Nothing

        End If

        ' These labels are refreshed only after logging, so the row just added kept the values
        ' shown before this click.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' Clears the question, answer and result fields that the next logged row will read.
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' A StreamWriter given only a path overwrites the file, so textfile1 ends up holding just
        ' the rows now in ListView1, one per line. If opening fails, the exception leaves the
        ' handler before BtnReponse is disabled.
        Dim Sw As New StreamWriter(textfile1)


        ' Each row must have at least 15 columns, since subitems 1 to 14 are read. A shorter row
        ' loaded from the file throws ArgumentOutOfRangeException here.
        For Each item As ListViewItem In ListView1.Items
            ' Fields are joined with |, the same separator Fill_TreeView splits on. A field that
            ' itself contains | therefore comes back as two columns on the next load.
            Sw.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + _
                         item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" _
                         + item.SubItems(6).Text + "|" _
                         + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" _
                         + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
        Next
        Sw.Close()

        ' Disabling the button stops a second click on the same question from logging a duplicate
        ' row.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts a new question for the category already selected in NiveauFait. It follows the same
    ''' steps as Niveau_SelectedIndexChanged, which runs only when the category changes. This button
    ''' serves for the next question in the same category once BtnReponse_Click has re-enabled it.
    ''' With no selection (index -1), no branch runs.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then


            ' Timer1 runs from here until BtnReponse_Click stops it. Chrono is reset to the time
            ' limit in column 2 of row 0 of ListView4.
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim nb1 As Integer

            Randomize()
            ' nb1 is 0 to 19 and Nombre2 is 1 to 100, so Nombre1 is a multiple of Nombre2 of at
            ' most 1900. With Nombre2 = 40 and nb1 = 19, Nombre1 is 760.
            nb1 = Int(20 * (Rnd() + 0))

            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * nb1

            ' Int(Count * Rnd) gives 0 to Count - 1. With 4 question lines and Rnd = 0.8, i is
            ' Int(3.2) = 3. An empty ListView5 gives 0, and the next line throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            ' Keeps the drawn row for BtnReponse_Click, which reads the sentence columns of this
            ' same row when the answer is submitted.
            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(1).Text + QuestionPresentSimpleIndicatif.SubItems(2).Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' Tampon1Ok carries the expected answer from this handler to BtnReponse_Click, which
            ' compares the typed answer against it.
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            ' In category 0, Reste is enabled but stays hidden; among the five branches here, only
            ' category 1 makes it visible.
            Reste.Enabled = True
            ' NiveauFait stays locked until BtnReponse_Click re-enables it, so the category cannot
            ' change mid-question.
            NiveauFait.Enabled = False
            Reste.Visible = False
            Chrono.Visible = True

            ' Clears what the previous submission may have left. Unlike
            ' Niveau_SelectedIndexChanged, this handler also empties Reste.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Categories 1 to 4 draw Nombre1 from 0 to 9999 on its own, with no link to Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            ' Category 1 shows columns 0, 5, 6 and 7 and keeps column 8 as the answer. Categories
            ' 2, 3 and 4 each shift by four, ending at columns 17 to 20.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(5).Text + QuestionPresentSimpleIndicatif.SubItems(6).Text + QuestionPresentSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(8).Text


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

            ' Category 1 is the only branch here that shows Reste.
            Reste.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            ' Columns 9 to 11 form the question and column 12 is the answer, matching the sentence
            ' columns 9 and 11 used on submission.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(9).Text + QuestionPresentSimpleIndicatif.SubItems(10).Text + QuestionPresentSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(12).Text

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


        If NiveauFait.SelectedIndex = 3 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            ' Columns 13 to 15 form the question and column 16 is the answer.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(13).Text + QuestionPresentSimpleIndicatif.SubItems(14).Text + QuestionPresentSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(16).Text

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

        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            ' Columns 17 to 19 form the question and column 20 is the answer, so this category
            ' needs each question line to have 21 fields.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(17).Text + QuestionPresentSimpleIndicatif.SubItems(18).Text + QuestionPresentSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(20).Text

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


End Class
