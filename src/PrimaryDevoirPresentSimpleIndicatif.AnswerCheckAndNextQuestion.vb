Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaryDevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the pupil's typed answer for the category chosen in NiveauFait, shows the success or
    ''' failure state, appends one 15-column row to ListView1 and rewrites the log file from that
    ''' list. It relies on BtnOperation_Click or Niveau_SelectedIndexChanged having already set
    ''' QuestionPresentSimpleIndicatif and Tampon1Ok. With SelectedIndex -1 no grading block runs,
    ''' but a row is still logged from whatever the fields hold.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' The five level blocks differ only in which prompt fields wrap the answer: 1 and 3 for
        ' être, 5 and 7 for avoir, 9 and 11, 13 and 15, then 17 and 19. Each time the middle
        ' prompt field (2, 6, 10, 14 or 18) is the slot the answer replaces.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait shows the sentence with the pupil's answer in the blank, and
            ' ReponseEnonce shows it with the expected one, so both versions can be compared and
            ' logged.
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' This test and its negation below cover every case, so exactly one of the two blocks
            ' runs. With VB's default Option Compare Binary the match is exact and case-sensitive,
            ' so "Suis" does not equal "suis" and a trailing space counts.
            If Reponse.text = Tampon1Ok.text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Only the être success branch makes Nombre2 visible. No other branch in this file
                ' changes Nombre2's visibility.
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                ' Re-enabling BtnOperation and NiveauFait here is what unlocks the next question,
                ' since both were disabled when the question was drawn.
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                ' Row 0 of ListView4 holds the observation and points for a right answer, and row
                ' 1 holds them for a wrong one. So the result-options file needs at least two
                ' rows, and row 0 needs at least three fields.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both texts convert implicitly to numbers and the difference becomes text. For
                ' example, a starting value "60" and Chrono "42" give "18". Non-numeric text in
                ' either throws an InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Reponse.text <> Tampon1Ok.text Then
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
                ' A wrong answer takes its observation and points from row 1, but the time still
                ' comes from row 0's third field, the same value that was copied into Chrono when
                ' the question started.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(7).Text
            If Reponse.text = Tampon1Ok.text Then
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
            If Reponse.text <> Tampon1Ok.text Then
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
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(11).Text
            ' ReponseOk was just copied from Tampon1Ok, so this is the same test used for levels 0
            ' and 1.
            If Reponse.text = ReponseOk.text Then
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
            If Reponse.text <> ReponseOk.text Then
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
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(15).Text
            If Reponse.text = ReponseOk.text Then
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
            If Reponse.text <> ReponseOk.text Then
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
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
            If Reponse.text = ReponseOk.text Then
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
            If Reponse.text <> ReponseOk.text Then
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

        ' Both branches build an identical row, so the outcome does not depend on whether
        ' ListView1 was empty.
        If ListView1.Items.Count = 0 Then

            ' Add returns the new item, and each SubItems.Add appends the next column in order: 1
            ' user, 2 subject, 3 lesson, 4 level, 5 prompt, 6 and 7 the encrypted answers, 8 and 9
            ' the two sentences, 10 observation, 11 time, 12 points, 13 Reste, 14 ResteOk.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                ' The text is encoded as UTF-8, so an accented letter such as é takes two bytes.
                ' That changes the plaintext length before padding.
                Dim codeOriginalbyteoper As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                ' The same bytes serve as both key and IV. DES needs exactly 8 bytes for each, so
                ' the literal must encode to 8 UTF-8 bytes, or the Key setter throws a
                ' CryptographicException.
                Dim aseKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' provider for encryption
                Dim sde As New System.Security.Cryptography.DESCryptoServiceProvider()
                sde.Key = aseKey
                sde.IV = aseKey

                'transformer
                Dim codeDecryptobject As ICryptoTransform = sde.CreateEncryptor
                ' With the provider's default CBC mode and PKCS7 padding, the output is the input
                ' rounded up to the next multiple of 8. For example, "sommes" (6 bytes) becomes 8
                ' bytes, and an empty answer becomes a full 8-byte padding block. Because the key
                ' and IV are fixed, equal answers always give equal ciphertext.
                Dim cipherOriginalby As Byte() = codeDecryptobject.TransformFinalBlock(codeOriginalbyteoper, 0, codeOriginalbyteoper.Length)


                ' Base64 contains no "|" character, so the ciphertext cannot break the
                ' pipe-separated log line. 8 cipher bytes become 12 characters and 16 bytes become
                ' 24.
                reponseCoder = Convert.ToBase64String(cipherOriginalby) 'si on utlise des text string

                .SubItems.Add(reponseCoder)
                ' The expected answer is encrypted the same way into column 7, so reading either
                ' column back requires the same key and IV.
                Dim codeOriginalbyteoperok As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim aseKey1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' provider for encryption
                Dim sde1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                sde1.Key = aseKey1
                sde1.IV = aseKey1

                'transformer
                Dim codeDecryptobject1 As ICryptoTransform = sde1.CreateEncryptor
                Dim cipherOriginalby1 As Byte() = codeDecryptobject1.TransformFinalBlock(codeOriginalbyteoperok, 0, codeOriginalbyteoperok.Length)

                reponseOkCoder = Convert.ToBase64String(cipherOriginalby1) 'si on utlise des text string

                .SubItems.Add(reponseOkCoder)

                ' The plain sentences in columns 8 and 9 are stored unencrypted, so both answers
                ' can also be read there.
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)

            End With
        Else

            ' Same column layout as the first branch. The rewrite loop below depends on every row
            ' having these 15 columns.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim codeOriginalbyte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                Dim aseKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' provider for encryption
                Dim sde As New System.Security.Cryptography.DESCryptoServiceProvider()
                sde.Key = aseKey
                sde.IV = aseKey

                'transformer
                Dim codeDecryptobject As ICryptoTransform = sde.CreateEncryptor
                Dim cipherOriginalby As Byte() = codeDecryptobject.TransformFinalBlock(codeOriginalbyte, 0, codeOriginalbyte.Length)

                reponseCoder = Convert.ToBase64String(cipherOriginalby) ' puis text string

                .SubItems.Add(reponseCoder)
                Dim codeOriginalbyteOK As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim aseKey1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' provider for encryption

                Dim sde1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                sde1.Key = aseKey1
                sde1.IV = aseKey1

                'transformer
                Dim codeDecryptobject1 As ICryptoTransform = sde1.CreateEncryptor
                Dim cipherOriginalby1 As Byte() = codeDecryptobject1.TransformFinalBlock(codeOriginalbyteOK, 0, codeOriginalbyteOK.Length)

                reponseOkCoder = Convert.ToBase64String(cipherOriginalby1) ' puis text string
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        End If


        'remise à blanc des correspondances et du temps
        DateDuJour.Text = Date.Now
        ' Reads the login text from the Identification form's default instance, the same source
        ' Load uses.
        NomUtilisateur.Text = My.Forms.Identification.Login.Text
        ' Clearing these fields only after the row is built keeps the logged values intact.
        ' Clearing them earlier would log empty columns.
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.text = ""
        ' ecriture fichier
        Dim doneFic As StreamWriter
        ' Opening a StreamWriter on a path with no append flag truncates the file. The whole of
        ' ListView1, including any rows present before this session's answers, is written back on
        ' every answer.
        doneFic = New StreamWriter(textfile1)
        ' Each row must have at least 15 columns or SubItems(14) throws. A row loaded from a file
        ' line with fewer pipe-separated fields would stop the rewrite partway.
        For Each ListeViewItem As ListViewItem In ListView1.Items
            ' Joining with "|" matches the split used by the loaders. Any "|" typed into a text
            ' field such as Reste would add an extra column when the file is read back.
            doneFic.WriteLine(ListeViewItem.Text & "|" & ListeViewItem.SubItems(1).Text & "|" & ListeViewItem.SubItems(2).Text & "|" & ListeViewItem.SubItems(3).Text & "|" & ListeViewItem.SubItems(4).Text & "|" & ListeViewItem.SubItems(5).Text & "|" & ListeViewItem.SubItems(6).Text & "|" & ListeViewItem.SubItems(7).Text & "|" & ListeViewItem.SubItems(8).Text & "|" & ListeViewItem.SubItems(9).Text & "|" & ListeViewItem.SubItems(10).Text & "|" & ListeViewItem.SubItems(11).Text & "|" & ListeViewItem.SubItems(12).Text & "|" & ListeViewItem.SubItems(13).Text & "|" & ListeViewItem.SubItems(14).Text)
        Next
        doneFic.Close()
        ' Disabling the button stops the same round from being logged twice. The next round starts
        ' through BtnOperation, which the grading blocks re-enabled.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new question for the current category. It repeats the drawing logic of
    ''' Niveau_SelectedIndexChanged without changing the selection, and it also clears Reste. It
    ''' disables NiveauFait, BtnOperation and BtnReponse, which stay disabled until BtnReponse_Click
    ''' re-enables the first two.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown restarts from the third field of ListView4's row 0. BtnReponse_Click
            ' later subtracts Chrono from this same value to get the time used.
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Rnd is in [0, 1) and Int rounds down, so this gives 0 to 19. For example, Nombre2
            ' "37" and 5 make Nombre1 "185", through implicit text-to-number conversion.
            Dim tampon1AleatOK As Integer = Int(20 * (Rnd() + 0))

            ' This gives 1 to 100, because of the +1 after truncation.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * tampon1AleatOK

            ' Int(Count * Rnd) gives 0 to Count - 1. With 8 rows and Rnd 0.99 it gives 7. An empty
            ' ListView5 gives 0 and Items(0) throws.
            i = (ListView5.Items.Count)
            i = Int(i * (Rnd + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' The prompt is field 0, shared by all categories, followed by the three être fields 1
            ' to 3. BtnReponse_Click later rebuilds the sentence from fields 1 and 3 around the
            ' answer.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(1).Text & QuestionPresentSimpleIndicatif.SubItems(2).Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' Field 4 is the être answer. BtnReponse_Click compares the pupil's text with it and
            ' logs it.
            Tampon1Ok.text = QuestionPresentSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            ' Reste is enabled but then hidden two lines down, so only the avoir branch actually
            ' exposes it.
            Reste.Enabled = True
            NiveauFait.Enabled = False
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""



        End If
        ' Avoir uses fields 5 to 7 for the prompt and field 8 for the answer. Nombre1 here is an
        ' independent 0 to 9999 draw, not a product.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            i = Int(i * (Rnd + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(5).Text & QuestionPresentSimpleIndicatif.SubItems(6).Text & QuestionPresentSimpleIndicatif.SubItems(7).Text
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
            ' Only this category shows Reste. Its text is logged as column 13.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = (ListView5.Items.Count)
            i = Int(i * (Rnd + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' First-group verbs use fields 9 to 11 for the prompt and field 12 for the answer. A
            ' row with fewer than 21 fields throws at these indexes.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(9).Text & QuestionPresentSimpleIndicatif.SubItems(10).Text & QuestionPresentSimpleIndicatif.SubItems(11).Text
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
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            i = Int(i * (Rnd + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' Second-group verbs use fields 13 to 15 for the prompt and field 16 for the answer.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(13).Text & QuestionPresentSimpleIndicatif.SubItems(14).Text & QuestionPresentSimpleIndicatif.SubItems(15).Text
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
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = (ListView5.Items.Count)
            i = Int(i * (Rnd + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' Third-group verbs read fields 17 to 20, the last ones a question row needs.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(17).Text & QuestionPresentSimpleIndicatif.SubItems(18).Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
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
            ' This is the only reset of Reste before a new question. BtnReponse_Click has already
            ' cleared it after logging, so this catches text typed before a redraw.
            Reste.Text = ""

        End If
    End Sub
End Class
