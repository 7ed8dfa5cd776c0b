Imports System.Security.Cryptography
Imports System.Text
Imports System.IO


Partial Public Class C1DevoirPronom
    Inherits System.Windows.Forms.Form

    Dim d As Integer


    ''' <summary>
    ''' Starts a new timed question for the level chosen in NiveauFait. Only indexes 0 to 2 do
    ''' anything. Each branch resets the countdown from ListView4, draws random numbers and picks a
    ''' random ListView5 row, then reads that level's columns. It then hides the previous feedback
    ''' and locks the level and buttons until time runs out. Timer1_Tick later rebuilds the
    ''' statement from the same QuestionPronom row, so the column numbers used here and there must
    ''' stay paired.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim d As Integer

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()

            ' The countdown start comes from the third column of ListView4's first row.
            ' Timer1_Tick decrements this text once per tick, so it must hold a whole number.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Rnd returns values in [0, 1), so Int(20 * Rnd()) yields 0 to 19. Nombre2 below gets
            ' 1 to 100.
            d = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Multiplying text coerces both sides to numbers, so Nombre1 is an exact multiple of
            ' Nombre2. For example, Nombre2 = 7 and d = 3 give Nombre1 = 21, and d = 0 gives 0.
            Nombre1.Text = Nombre2.Text * d

            i = ListView5.Items.Count
            ' Scales the item count by Rnd and truncates, giving an index from 0 to Count - 1;
            ' with 5 rows, Rnd = 0.93 gives 4. An empty ListView5 leaves i at 0 and the Items(0)
            ' read fails, so the list needs at least one row.
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)

            ' Level 0 builds the prompt from columns 0 and 1 and keeps the expected answer from
            ' column 2 in Tampon1Ok. Timer1_Tick copies Tampon1Ok into ReponseOk on time-out.
            OperationFait.Text = QuestionPronom.SubItems(0).Text + QuestionPronom.SubItems(1).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            ' Disabling BtnOperation and NiveauFait blocks a second question or a level change
            ' while the countdown runs. Timer1_Tick re-enables them.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False

            ' Level 0 hides Reste; level 1 shows it and level 2 hides it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            ' If the box held text, clearing it raises Reponse_TextChanged, which enables
            ' BtnReponse again despite the line that disabled it above.
            Reponse.Text = ""

            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Levels 1 and 2 draw Nombre1 from 0 to 9999 independently of Nombre2, so it is not a
            ' multiple of Nombre2 here.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)

            ' Level 1 reads columns 3 and 4 for the prompt and column 5 for the expected answer.
            OperationFait.Text = QuestionPronom.SubItems(3).Text + QuestionPronom.SubItems(4).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(5).Text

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

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)

            ' Level 2 joins columns 6 to 9 for the prompt and takes column 10 as the expected
            ' answer. Timer1_Tick reuses columns 6 and 8 around the typed answer.
            OperationFait.Text = QuestionPronom.SubItems(6).Text + QuestionPronom.SubItems(7).Text + QuestionPronom.SubItems(8).Text + QuestionPronom.SubItems(9).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(10).Text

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
    ''' Counts the countdown down by one per tick; at zero it treats the question as missed. It
    ''' shows the expected answer and records a row in ListView1 with the missed-question
    ''' observation and points. It then rewrites textfile1 from every row of ListView1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, decremented and written back as text. Non-numeric
        ' text here raises a conversion error.
        Chrono.Text -= 1

        ' Only an exact zero ends the question, so a start value that is negative or not whole
        ' never reaches it.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 0 puts the typed answer, or the expected one, before column 1, matching
                ' how the prompt was built from columns 0 and 1.
                EnonceFait.Text = Reponse.Text + QuestionPronom.SubItems(1).Text
                ReponseEnonce.Text = ReponseOk.Text + QuestionPronom.SubItems(1).Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 1 places column 3 before the answer.
                EnonceFait.Text = QuestionPronom.SubItems(3).Text + Reponse.Text
                ReponseEnonce.Text = QuestionPronom.SubItems(3).Text + ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 2 wraps the answer between columns 6 and 8, leaving out columns 7 and 9 of
                ' the prompt.
                EnonceFait.Text = QuestionPronom.SubItems(6).Text + Reponse.Text + QuestionPronom.SubItems(8).Text
                ReponseEnonce.Text = QuestionPronom.SubItems(6).Text + ReponseOk.Text + QuestionPronom.SubItems(8).Text
            End If

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' ListView4's second row holds the observation and points for a missed question.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the start value minus what is left. Chrono is 0 here, so this equals
            ' the full start time: a start of 30 gives 30.
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)

            ' ENREGISTREMENT DES RESULTAT


            If ListView1.Items.Count = 0 Then
                ' Each row has the date as its text plus 14 subitems, 15 columns in the order the
                ' file writer below reads by index. Adding or removing a subitem shifts every
                ' later column.
                Dim listItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                listItem.SubItems.Add(NomUtilisateur.Text)
                listItem.SubItems.Add(MatiereFait.Text)
                listItem.SubItems.Add(LessonFait.Text)
                listItem.SubItems.Add(NiveauFait.Text)
                listItem.SubItems.Add(OperationFait.Text)


                ' CODE REPONSE SAISIE
                Dim dataReponseOriginal = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The typed answer is DES-encrypted with the same 8-byte UTF-8 string as both key
                ' and IV. DES needs exactly 8 key bytes, so a string of another byte length makes
                ' the Key assignment throw.
                Dim cleReponse = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCReponse As New System.Security.Cryptography.DESCryptoServiceProvider()
                desCReponse.Key = cleReponse
                desCReponse.IV = cleReponse

                Dim CodeCryptoReponse As System.Security.Cryptography.ICryptoTransform = desCReponse.CreateEncryptor()
                ' TransformFinalBlock pads to the 8-byte DES block, so output is a multiple of 8
                ' bytes. An empty or 5-character answer gives 8 bytes (12 Base64 characters); an
                ' 8-character answer gives 16 bytes (24 characters).
                Dim dataReponsCoder = CodeCryptoReponse.TransformFinalBlock(dataReponseOriginal, 0, dataReponseOriginal.Length)
                ' reponseCoder is a class-level field, so it keeps the last encoded answer after
                ' the handler returns.
                reponseCoder = System.Convert.ToBase64String(dataReponsCoder)


                listItem.SubItems.Add(reponseCoder)


                ' CODE REPONSE OK
                Dim dataReponseOkOriginal = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer goes through the same key and IV, so identical typed and
                ' expected texts produce identical stored Base64.
                Dim cleReponseOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCReponseOk As New System.Security.Cryptography.DESCryptoServiceProvider()
                desCReponseOk.Key = cleReponseOk
                desCReponseOk.IV = cleReponseOk

                Dim CodeCryptoReponseOk As System.Security.Cryptography.ICryptoTransform = desCReponseOk.CreateEncryptor()
                Dim dataReponseOkCoder = CodeCryptoReponseOk.TransformFinalBlock(dataReponseOkOriginal, 0, dataReponseOkOriginal.Length)
                reponseOkCoder = System.Convert.ToBase64String(dataReponseOkCoder)

                listItem.SubItems.Add(reponseOkCoder)


                listItem.SubItems.Add(EnonceFait.Text)
                listItem.SubItems.Add(ReponseEnonce.Text)
                listItem.SubItems.Add(Observation.Text)
                listItem.SubItems.Add(Temps.Text)
                listItem.SubItems.Add(Point.Text)
                ' Reste and ResteOk fill columns 13 and 14, the last ones the writer reads.
                listItem.SubItems.Add(Reste.Text)
                listItem.SubItems.Add(ResteOk.Text)


                listItem = Nothing

            Else
                ' This branch builds the same 15-column row as the empty-list branch.
                Dim listItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                listItem.SubItems.Add(NomUtilisateur.Text)
                listItem.SubItems.Add(MatiereFait.Text)
                listItem.SubItems.Add(LessonFait.Text)
                listItem.SubItems.Add(NiveauFait.Text)
                listItem.SubItems.Add(OperationFait.Text)


                ' CODE REPONSE SAISIE
                Dim dataReponseOriginal = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cleReponse = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCReponse As New System.Security.Cryptography.DESCryptoServiceProvider()
                desCReponse.Key = cleReponse
                desCReponse.IV = cleReponse

                Dim CodeCryptoReponse As System.Security.Cryptography.ICryptoTransform = desCReponse.CreateEncryptor()
                Dim dataReponsCoder = CodeCryptoReponse.TransformFinalBlock(dataReponseOriginal, 0, dataReponseOriginal.Length)
                reponseCoder = System.Convert.ToBase64String(dataReponsCoder)


                listItem.SubItems.Add(reponseCoder)


                ' CODE REPONSE OK
                Dim dataReponseOkOriginal = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleReponseOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCReponseOk As New System.Security.Cryptography.DESCryptoServiceProvider()
                desCReponseOk.Key = cleReponseOk
                desCReponseOk.IV = cleReponseOk

                Dim CodeCryptoReponseOk As System.Security.Cryptography.ICryptoTransform = desCReponseOk.CreateEncryptor()
                Dim dataReponseOkCoder = CodeCryptoReponseOk.TransformFinalBlock(dataReponseOkOriginal, 0, dataReponseOkOriginal.Length)
                reponseOkCoder = System.Convert.ToBase64String(dataReponseOkCoder)

                listItem.SubItems.Add(reponseOkCoder)


                listItem.SubItems.Add(EnonceFait.Text)
                listItem.SubItems.Add(ReponseEnonce.Text)
                listItem.SubItems.Add(Observation.Text)
                listItem.SubItems.Add(Temps.Text)
                listItem.SubItems.Add(Point.Text)
                listItem.SubItems.Add(Reste.Text)
                listItem.SubItems.Add(ResteOk.Text)


                listItem = Nothing

            End If

            ' ENREGISTREMENT DES RESULTATS

            DateDuJour.Text = DateTime.Now
            ' Prepares the date and user for the next row. The login is read from the
            ' Identification form's Login box.
            NomUtilisateur.Text = Identification.Login.Text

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

            Dim objStream As StreamWriter
            ' A StreamWriter opened on a path overwrites textfile1, so all of ListView1 is
            ' rewritten on every record rather than appended.
            objStream = New StreamWriter(textfile1)

            For Each ligneListView As ListViewItem In ListView1.Items
                ' Writes each row as 15 fields separated by "|". Every row needs at least 14
                ' subitems for this indexing.
                objStream.WriteLine(ligneListView.Text + "|" + _
                    ligneListView.SubItems(1).Text + "|" + ligneListView.SubItems(2).Text + "|" + ligneListView.SubItems(3).Text + "|" _
                     + ligneListView.SubItems(4).Text + "|" + ligneListView.SubItems(5).Text + "|" + ligneListView.SubItems(6).Text + "|" _
                    + ligneListView.SubItems(7).Text + "|" + ligneListView.SubItems(8).Text + "|" + ligneListView.SubItems(9).Text + "|" _
                       + ligneListView.SubItems(10).Text + "|" + ligneListView.SubItems(11).Text + "|" + ligneListView.SubItems(12).Text + "|" _
                      + ligneListView.SubItems(13).Text + "|" + ligneListView.SubItems(14).Text)
            Next

            ' Closing flushes the buffered lines; without it the file could be left incomplete.
            objStream.Close()

            ' Disabling BtnReponse after the clearing above keeps it off even though that clearing
            ' fired Reponse_TextChanged.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer box, including one made by code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
