Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Grades the typed answer against the expected answer picked by BtnOperation_Click, shows the
    ''' result, appends a result row to ListView1 and rewrites textfile1. It reads
    ''' QuestionImparfaitSimpleIndicatif and Tampon1Ok, so it depends on BtnOperation_Click having
    ''' run first. Each level block stops Timer1, so the countdown cannot also close the same
    ''' question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ' Level k uses SubItems(4k+1) and SubItems(4k+3) around the blank, the same columns
        ' BtnOperation_Click used for the question text; level 0 takes 1 and 3. If no level from 0
        ' to 4 is selected, no block runs, the timer is not stopped, and the row below is built
        ' from whatever the fields already hold.
        If NiveauFait.SelectedIndex = 0 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(3).Text

            ' This is a whole-string comparison, so an extra space in the typed answer makes it
            ' wrong.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                ' Only the correct branch of level 0 shows Nombre2.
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
                ' A correct answer takes its remark and points from ListView4 row 0.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Elapsed count is the allotted value from ListView4 row 0, column 2, minus the
                ' remaining Chrono; an allotment of 30 with 12 left gives 18. Both are strings
                ' converted by late binding.
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            End If
            ' This test is the exact opposite of the one above, so exactly one of the two branches
            ' runs.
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
                ' A wrong answer takes its remark and points from ListView4 row 1, while the
                ' elapsed count still uses row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            End If

        End If


        If NiveauFait.SelectedIndex = 1 Then

            ' Level 1 places the answer between columns 5 and 7.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(7).Text


            ' Levels 0 and 1 compare with Tampon1Ok, and levels 2 to 4 compare with ReponseOk;
            ' both hold the same text because ReponseOk was just copied from Tampon1Ok.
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            End If

        End If


        If NiveauFait.SelectedIndex = 2 Then

            ' Level 2 places the answer between columns 9 and 11.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(11).Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            End If

        End If

        If NiveauFait.SelectedIndex = 3 Then

            ' Level 3 places the answer between columns 13 and 15.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(15).Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            End If

        End If

        If NiveauFait.SelectedIndex = 4 Then

            ' Level 4 places the answer between columns 17 and 19.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(19).Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            End If

        End If

        'on insére le résultat dans listview1
        ' on vérifie si listview1 est vide ou non

        If ListView1.Items.Count = 0 Then
            ' on ajoute nom et matiere le resultat dans listview1
            Dim ItemLigne As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ' Columns in order are: date, user, subject, lesson, level, question text, the two
            ' encrypted answers, the two statements, remark, elapsed count, points, Reste and
            ' ResteOK. The writer below reads them by index 0 to 14.
            ItemLigne.SubItems.Add(NomUtilisateur.Text)
            ItemLigne.SubItems.Add(MatiereFait.Text)
            ItemLigne.SubItems.Add(LessonFait.Text)
            ItemLigne.SubItems.Add(NiveauFait.Text)
            ItemLigne.SubItems.Add(OperationFait.Text)

            'encryptage du reponse.text

            Dim conversion As DESCryptoServiceProvider
            Dim stream As ICryptoTransform
            Dim data() As Byte

            ' The typed answer is taken as UTF-8. DES needs an 8-byte key, and the literal gives
            ' exactly 8 bytes, used as both key and IV.
            Dim dataReponse() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim dataCle() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            conversion = New DESCryptoServiceProvider()
            conversion.Key = dataCle
            conversion.IV = dataCle
            stream = conversion.CreateEncryptor()
            ' TransformFinalBlock encrypts the whole answer in one call with PKCS7 padding. A
            ' 5-byte answer pads to 8 bytes and gives 12 Base64 characters; a 10-byte answer pads
            ' to 16 bytes and gives 24 characters.
            data = stream.TransformFinalBlock(dataReponse, 0, dataReponse.Length)
            ' The result also stays in the form field reponseCoder after this handler returns,
            ' until the next grading overwrites it.
            Me.reponseCoder = Convert.ToBase64String(data)

            ItemLigne.SubItems.Add(reponseCoder)

            'encryptage de reponseOK.text

            Dim dataReponseOK() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOK.Text)
            Dim dataCle2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim conversion2 As DESCryptoServiceProvider
            conversion2 = New DESCryptoServiceProvider()
            conversion2.Key = dataCle2
            conversion2.IV = dataCle2
            Dim stream2 As ICryptoTransform
            stream2 = conversion2.CreateEncryptor()
            Dim data2() As Byte
            data2 = stream2.TransformFinalBlock(dataReponseOK, 0, dataReponseOK.Length)
            Me.reponseOkCoder = Convert.ToBase64String(data2)

            ItemLigne.SubItems.Add(reponseOkCoder)
            ItemLigne.SubItems.Add(EnonceFait.Text)
            ItemLigne.SubItems.Add(ReponseEnonce.Text)
            ItemLigne.SubItems.Add(Observation.Text)
            ItemLigne.SubItems.Add(Temps.Text)
            ItemLigne.SubItems.Add(Point.Text)
            ItemLigne.SubItems.Add(Reste.Text)
            ItemLigne.SubItems.Add(ResteOK.Text)


            ' This only drops the local reference; the row itself stays in ListView1.
            ItemLigne = Nothing
        Else
            ' This branch builds the same 15 columns as the branch above, so the count test
            ' changes nothing in what is stored, and a layout change must be made in both places.
            Dim ItemLigne As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ItemLigne.SubItems.Add(NomUtilisateur.Text)
            ItemLigne.SubItems.Add(MatiereFait.Text)
            ItemLigne.SubItems.Add(LessonFait.Text)
            ItemLigne.SubItems.Add(NiveauFait.Text)
            ItemLigne.SubItems.Add(OperationFait.Text)

            'encryptage du reponse.text

            Dim conversion As DESCryptoServiceProvider
            Dim stream As ICryptoTransform
            Dim data() As Byte

            Dim dataReponse() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim dataCle() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            conversion = New DESCryptoServiceProvider()
            conversion.Key = dataCle
            conversion.IV = dataCle
            stream = conversion.CreateEncryptor()
            data = stream.TransformFinalBlock(dataReponse, 0, dataReponse.Length)
            Me.reponseCoder = Convert.ToBase64String(data)

            ItemLigne.SubItems.Add(reponseCoder)

            'encryptage de reponseOK.text

            Dim dataReponseOK() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOK.Text)
            Dim dataCle2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim conversion2 As DESCryptoServiceProvider
            conversion2 = New DESCryptoServiceProvider()
            conversion2.Key = dataCle2
            conversion2.IV = dataCle2
            Dim stream2 As ICryptoTransform
            stream2 = conversion2.CreateEncryptor()
            Dim data2() As Byte
            data2 = stream2.TransformFinalBlock(dataReponseOK, 0, dataReponseOK.Length)
            Me.reponseOkCoder = Convert.ToBase64String(data2)

            ItemLigne.SubItems.Add(reponseOkCoder)

            ItemLigne.SubItems.Add(EnonceFait.Text)
            ItemLigne.SubItems.Add(ReponseEnonce.Text)
            ItemLigne.SubItems.Add(Observation.Text)
            ItemLigne.SubItems.Add(Temps.Text)
            ItemLigne.SubItems.Add(Point.Text)
            ItemLigne.SubItems.Add(Reste.Text)
            ItemLigne.SubItems.Add(ResteOK.Text)

            ItemLigne = Nothing
        End If
        ' The fields are cleared only after the row has copied them. The date and user are
        ' refilled for the next row.
        DateDuJour.Text = Date.Now()
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOK.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' This constructor overwrites textfile1, so the file always mirrors the full contents of
        ' ListView1 rather than growing by one line.
        Dim writer As New StreamWriter(textfile1)

        Dim ItemLigne1 As ListViewItem
        For Each ItemLigne1 In ListView1.Items
            ' Each line is the 15 columns joined by "|". A row with fewer than 15 columns would
            ' make SubItems(14) throw, and the writer would then not be closed.
            writer.WriteLine(ItemLigne1.Text & "|" & ItemLigne1.SubItems(1).Text & "|" & ItemLigne1.SubItems(2).Text & "|" & ItemLigne1.SubItems(3).Text & "|" & ItemLigne1.SubItems(4).Text & "|" & ItemLigne1.SubItems(5).Text & "|" & ItemLigne1.SubItems(6).Text & "|" & ItemLigne1.SubItems(7).Text & "|" & ItemLigne1.SubItems(8).Text & "|" & ItemLigne1.SubItems(9).Text & "|" & ItemLigne1.SubItems(10).Text & "|" & ItemLigne1.SubItems(11).Text & "|" & ItemLigne1.SubItems(12).Text & "|" & ItemLigne1.SubItems(13).Text & "|" & ItemLigne1.SubItems(14).Text)
        Next

        writer.Close()


        ' This is the last step: the answer button stays off until BtnOperation_Click, which the
        ' grading blocks re-enabled, picks the next question.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts a new question for the selected level: it resets the countdown, draws numbers, picks
    ''' a random row of ListView5 and prepares the controls for input. The picked row and Tampon1Ok
    ''' are what BtnReponse_Click and the countdown later grade against.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Dim Int1 As Integer

        If NiveauFait.SelectedIndex = 0 Then
            ' Chrono starts from the same ListView4 cell that grading subtracts from, so the
            ' logged elapsed count is the number of ticks taken.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so each click gives a different sequence.
            Randomize()
            ' Int(20 * Rnd) gives 0 to 19 and Nombre2 gives 1 to 100, so Nombre1 is a multiple of
            ' Nombre2: with 13 and a multiplier of 7 it is 91. Int1 = 0 makes Nombre1 zero.
            Int1 = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * Int1

            ' Rnd is in [0, 1), so the index runs from 0 to Count - 1; with 12 rows and Rnd = 0.5
            ' it is 6. An empty ListView5 gives 0, and Items(0) then throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' The question text is SubItems(0) followed by columns 4k+1 to 4k+3, and the expected
            ' answer is column 4k+4; level 0 uses 1, 2, 3 and then 4.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(1).Text & QuestionImparfaitSimpleIndicatif.SubItems(2).Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation and the level list stay disabled until the answer is graded, so the
            ' level cannot change between picking and grading; the grading branches enable them
            ' again.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is shown only at level 1; every other level hides it.
            Reste.Visible = False
            Chrono.Visible = True

            ' The previous answers are cleared so that grading starts from empty fields.
            ReponseOK.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If


        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' At levels 1 to 4, Nombre1 (0 to 9999) and Nombre2 (1 to 100) are drawn independently
            ' of each other.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 1 uses columns 5 to 7 for the text and column 8 for the answer.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(5).Text & QuestionImparfaitSimpleIndicatif.SubItems(6).Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(8).Text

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

            ReponseOK.Text = ""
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

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 2 uses columns 9 to 11 for the text and column 12 for the answer.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(9).Text & QuestionImparfaitSimpleIndicatif.SubItems(10).Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(12).Text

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
            ReponseOK.Text = ""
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

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 3 uses columns 13 to 15 for the text and column 16 for the answer.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(13).Text & QuestionImparfaitSimpleIndicatif.SubItems(14).Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(16).Text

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

            ReponseOK.Text = ""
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

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 4 uses columns 17 to 19 for the text and column 20 for the answer, so each
            ' ListView5 row needs at least 21 columns.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(17).Text & QuestionImparfaitSimpleIndicatif.SubItems(18).Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(20).Text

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

            ReponseOK.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

    End Sub

End Class
