Imports System.IO
Imports System.Math
Imports System.Text
Imports System.Security.Cryptography 'Permet de crypter la réponse pour la décrypter une fois que l'élève à répondu

Partial Public Class C1DevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the elapsed count for the question: the starting value from ListView4 minus what
    ''' remains in Chrono when the answer is graded.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only read in this file, as the last column of each record in ListView1 and textfile1.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Base64 text of the DES-encrypted typed answer from the latest submission; each click
    ''' overwrites it.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the DES-encrypted expected answer from the latest submission; each click
    ''' overwrites it.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Grades the typed answer against the expected one for the current level, shows the result and
    ''' scores it from ListView4 (row 0 when right, row 1 when wrong). It then appends a 15-column
    ''' record to ListView1 and rewrites textfile1. It relies on BtnOperation_Click having set
    ''' QuestionPasseComposeIndicatif and Tampon1Ok for the same level, because each level reads its
    ''' own columns of that row.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'Crypte la réponse de l'élève et la réponse juste
        If NiveauFait.SelectedIndex = 0 Then

            ' Tampon1Ok holds the expected answer that BtnOperation_Click kept off screen; copying
            ' it to ReponseOk reveals it now that the student has answered.
            ReponseOk.Text = Tampon1Ok.Text

            ' For each level L the question row holds a sentence start in column 1 + 4L, a
            ' sentence end in column 3 + 4L and the answer in column 4 + 4L. For level 0 those are
            ' columns 1, 3 and 4, and the typed and expected answers are each placed between start
            ' and end.
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(1).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(3).Text

            ' Plain string equality with no trimming, so an extra space makes the answer wrong.
            ' Reponse does not change between the two tests, so exactly one of the two blocks
            ' runs.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping Timer1 freezes Chrono, which keeps the remaining count used for Temps
                ' below.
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

                ' Row 0 of ListView4 gives the remark and points for a right answer; its column 2
                ' is the starting count.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both texts are converted to numbers for the subtraction: a start of 30 with 18
                ' left in Chrono gives Temps = 12.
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

                ' Row 1 of ListView4 gives the remark and points for a wrong answer; the elapsed
                ' time is computed the same way as for a right one.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        ' Level 1 uses columns 5, 7 and 8 of the row for sentence start, sentence end and answer.
        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(5).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(7).Text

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

        ' From level 2 on, the comparison is with ReponseOk rather than Tampon1Ok, which holds the
        ' same text since it was just copied. Level 2 uses columns 9, 11 and 12.
        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(9).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(11).Text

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

        ' Level 3 uses columns 13, 15 and 16 for sentence start, sentence end and answer.
        If NiveauFait.SelectedIndex = 3 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(13).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(15).Text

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

        ' Level 4 uses columns 17, 19 and 20, so a question row needs at least 21 columns for this
        ' level.
        If NiveauFait.SelectedIndex = 4 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(17).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(19).Text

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

        ' The record is added whatever the outcome, and both branches build the same record. If
        ' NiveauFait has no selection (SelectedIndex -1), none of the level blocks above runs and
        ' the record takes whatever the fields already hold.
        If ListView1.Items.Count = 0 Then

            ' Column order is date, user, subject, lesson, level and prompt, then the two
            ' encrypted answers, the two sentences, remark, time, points, Reste and ResteOk. These
            ' are the 15 columns the file writer below reads back by index.
            Dim Liste As ListViewItem
            'Remplit la listview de façon structurée
            Liste = ListView1.Items.Add(DateDuJour.Text)
            Liste.SubItems.Add(NomUtilisateur.Text)
            Liste.SubItems.Add(MatiereFait.Text)
            Liste.SubItems.Add(LessonFait.Text)
            Liste.SubItems.Add(NiveauFait.Text)
            Liste.SubItems.Add(OperationFait.Text)

            'Cryptage de reponseEleve
            Dim c1() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES needs an 8-byte key, and the same bytes serve as IV. With the provider's
            ' defaults (CBC, PKCS7) the output is padded to a multiple of 8 bytes, so a 10-byte
            ' answer becomes 16 bytes and 24 Base64 characters. Base64 also keeps the field free
            ' of the "|" separator.
            Dim key1() As Byte = Encoding.UTF8.GetBytes("abcde123") 'Doit contenir 8 signes
            Dim des1 As New DESCryptoServiceProvider()
            des1.Key = key1
            des1.IV = key1
            Dim enc1 As ICryptoTransform = des1.CreateEncryptor()
            Dim encryptData1() As Byte = enc1.TransformFinalBlock(c1, 0, c1.Length) 'Donne une tableau de Byte
            reponseCoder = Convert.ToBase64String(encryptData1) 'String dans une variable
            Liste.SubItems.Add(reponseCoder)

            'Cryptage de reponseOk
            Dim c2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encrypted with the identical key and IV, so one decryptor
            ' serves both columns.
            Dim key2() As Byte = Encoding.UTF8.GetBytes("abcde123") 'Doit contenir 8 signes
            Dim des2 As New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2
            Dim enc2 As ICryptoTransform = des2.CreateEncryptor()
            Dim encryptData2() As Byte = enc2.TransformFinalBlock(c2, 0, c2.Length) 'Donne une tableau de Byte
            reponseOkCoder = Convert.ToBase64String(encryptData2) 'String dans une variable
            Liste.SubItems.Add(reponseOkCoder)

            Liste.SubItems.Add(EnonceFait.Text)
            Liste.SubItems.Add(ReponseEnonce.Text)
            Liste.SubItems.Add(Observation.Text)
            Liste.SubItems.Add(Temps.Text)
            Liste.SubItems.Add(Point.Text)
            Liste.SubItems.Add(Reste.Text)
            Liste.SubItems.Add(ResteOk.Text)
            Liste = Nothing
        Else

            'Remplit la listview de façon structurée
            Dim Liste As ListViewItem
            Liste = ListView1.Items.Add(DateDuJour.Text)
            Liste.SubItems.Add(NomUtilisateur.Text)
            Liste.SubItems.Add(MatiereFait.Text)
            Liste.SubItems.Add(LessonFait.Text)
            Liste.SubItems.Add(NiveauFait.Text)
            Liste.SubItems.Add(OperationFait.Text)

            'Cryptage de reponseEleve
            Dim c1() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key1() As Byte = Encoding.UTF8.GetBytes("abcde123") 'Doit contenir 8 signes
            Dim des1 As New DESCryptoServiceProvider()
            des1.Key = key1
            des1.IV = key1
            Dim enc1 As ICryptoTransform = des1.CreateEncryptor()
            Dim encryptData1() As Byte = enc1.TransformFinalBlock(c1, 0, c1.Length) 'Donne une tableau de Byte
            reponseCoder = Convert.ToBase64String(encryptData1) 'String dans une variable
            Liste.SubItems.Add(reponseCoder)

            'Cryptage de reponseOk
            Dim c2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2() As Byte = Encoding.UTF8.GetBytes("abcde123") 'Doit contenir 8 signes
            Dim des2 As New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2
            Dim enc2 As ICryptoTransform = des2.CreateEncryptor()
            Dim encryptData2() As Byte = enc2.TransformFinalBlock(c2, 0, c2.Length) 'Donne une tableau de Byte
            reponseOkCoder = Convert.ToBase64String(encryptData2) 'String dans une variable
            Liste.SubItems.Add(reponseOkCoder)

            Liste.SubItems.Add(EnonceFait.Text)
            Liste.SubItems.Add(ReponseEnonce.Text)
            Liste.SubItems.Add(Observation.Text)
            Liste.SubItems.Add(Temps.Text)
            Liste.SubItems.Add(Point.Text)
            Liste.SubItems.Add(Reste.Text)
            Liste.SubItems.Add(ResteOk.Text)
            Liste = Nothing
        End If


        ' Stamps the date and login name for the next record and clears the per-question fields.
        ' QuestionPasseComposeIndicatif and Tampon1Ok are left as they are until the next
        ' BtnOperation_Click.
        DateDuJour.Text = Date.Now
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

        ' A StreamWriter opened on a path overwrites the file, so the loop writes every record
        ' again, one line each with 15 fields joined by "|". Every row needs at least 15 columns
        ' or the SubItems lookup throws.
        Dim fichierAEcrire As New System.IO.StreamWriter(textfile1) 'Ecrit dans le fichier texte
        For Each l As ListViewItem In ListView1.Items
            fichierAEcrire.WriteLine(l.Text & "|" & l.SubItems(1).Text & "|" & l.SubItems(2).Text & "|" & l.SubItems(3).Text & "|" & l.SubItems(4).Text & "|" & l.SubItems(5).Text & "|" & l.SubItems(6).Text & "|" & l.SubItems(7).Text & "|" & l.SubItems(8).Text & "|" & l.SubItems(9).Text & "|" & l.SubItems(10).Text & "|" & l.SubItems(11).Text & "|" & l.SubItems(12).Text & "|" & l.SubItems(13).Text & "|" & l.SubItems(14).Text)

        Next
        fichierAEcrire.Close()
        ' Disabled once the record is saved; BtnOperation, re-enabled in the grading blocks above,
        ' starts the next question.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts one timed question for the selected level (0 to 4). It starts Timer1, loads the
    ''' starting count from ListView4 and draws a random row of ListView5 into
    ''' QuestionPasseComposeIndicatif. It then shows that level's prompt and keeps its answer in
    ''' Tampon1Ok for BtnReponse_Click.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim a As Integer

            'Génère des nombres aléatoires
            Randomize()
            ' Rnd is in [0, 1), so a falls in 0..19 and Nombre2 in 1..100. Nombre1 is their
            ' product, with Nombre2.Text converted back to a number: Nombre2 = 12 and a = 5 give
            ' 60.
            a = Int(20 * Rnd()) + 0

            Nombre2.Text = Int(100 * Rnd()) + 1

            Nombre1.Text = Nombre2.Text * a

            i = ListView5.Items.Count
            ' Int(Count * Rnd()) gives 0..Count-1: 8 rows and Rnd = 0.5 give row 4. An empty
            ' ListView5 makes this 0, and the lookup below throws.
            i = Int(i * Rnd()) + 0

            ' Stored in a form-level field because BtnReponse_Click reads this same row to build
            ' the sentences and find the answer.
            QuestionPasseComposeIndicatif = ListView5.Items(i)

            ' The prompt joins column 0, shared by all levels, with the level's columns 1 + 4L, 2
            ' + 4L and 3 + 4L; for level 0 those are columns 0, 1, 2 and 3.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(1).Text & QuestionPasseComposeIndicatif.SubItems(2).Text & QuestionPasseComposeIndicatif.SubItems(3).Text

            ' Column 4 + 4L holds the expected answer. It goes into Tampon1Ok while ReponseOk is
            ' cleared below, so it stays off screen until BtnReponse_Click copies it across.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' NiveauFait stays locked until BtnReponse_Click re-enables it, because that handler
            ' chooses its columns from SelectedIndex. A level change in between would grade
            ' against another level's columns.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is shown only for level 1; the other levels hide it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Génère des nombres aléatoires
            Randomize()
            ' Levels 1 to 4 draw Nombre1 in 0..9999 and Nombre2 in 1..100.
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd()) + 0

            QuestionPasseComposeIndicatif = ListView5.Items(i)

            ' Level 1 prompt uses columns 0, 5, 6 and 7; column 8 is the expected answer.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(5).Text & QuestionPasseComposeIndicatif.SubItems(6).Text & QuestionPasseComposeIndicatif.SubItems(7).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(8).Text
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

            'Génère des nombres aléatoires
            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd()) + 0

            QuestionPasseComposeIndicatif = ListView5.Items(i)

            ' Level 2 prompt uses columns 0, 9, 10 and 11; column 12 is the expected answer.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(9).Text & QuestionPasseComposeIndicatif.SubItems(10).Text & QuestionPasseComposeIndicatif.SubItems(11).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(12).Text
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

            'Génère des nombres aléatoires
            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd()) + 0

            QuestionPasseComposeIndicatif = ListView5.Items(i)

            ' Level 3 prompt uses columns 0, 13, 14 and 15; column 16 is the expected answer.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(13).Text & QuestionPasseComposeIndicatif.SubItems(14).Text & QuestionPasseComposeIndicatif.SubItems(15).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(16).Text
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

            'Génère des nombres aléatoires
            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd()) + 0

            QuestionPasseComposeIndicatif = ListView5.Items(i)

            ' Level 4 prompt uses columns 0, 17, 18 and 19; column 20 is the expected answer, the
            ' highest column any level reads.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(17).Text & QuestionPasseComposeIndicatif.SubItems(18).Text & QuestionPasseComposeIndicatif.SubItems(19).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(20).Text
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
