Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class PrimaryDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls declared WithEvents, so handlers in this class can bind to their events with
    ''' Handles.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These hold the Base64 DES ciphertexts of the typed and expected answers from the last save
    ''' and keep them at form level.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String
    ''' <summary>
    ''' The typed answer is compared with the expected one for the current level. The handler then
    ''' stops Timer1, shows success or failure, and scores from ListView4 (row 0 for success, row 1
    ''' for failure). It appends a 15-column row with both answers encrypted to ListView1 and
    ''' rewrites textfile1 from the whole list. It relies on BtnOperation_Click having set
    ''' QuestionPasseSimpleIndicatif and Tampon1Ok. With no level selected, no level branch runs,
    ''' but a row is still added and saved.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then

            ' Level k puts the answer between columns 4k+1 and 4k+3 and expects the text of column
            ' 4k+4, held in Tampon1Ok. For k = 0 these are columns 1, 3 and 4. Column 2, shown in
            ' the question by BtnOperation_Click, is replaced by the typed answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(1).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(3).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(1).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(3).Text


            ' This is a plain string comparison with no trimming, so an extra space makes the
            ' answer wrong.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping Timer1 freezes Chrono, so the time computed below is the time taken to
                ' answer.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Nombre2 is made visible only here, on a correct level-0 answer.
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                ' BtnOperation and NiveauFait are re-enabled so that a new question and level can
                ' be chosen.
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                ' Row 0 of ListView4 gives the success observation and points. Temps is the
                ' allowance in row 0 column 2 minus the count left on Chrono. An allowance of 30
                ' with 12 left gives 18.
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
            ' This is a second If rather than Else. Nothing in the branch above changes Reponse or
            ' Tampon1Ok, so exactly one of the two branches runs.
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


                ' Row 1 of ListView4 gives the failure observation and points. Time is computed
                ' from row 0 as on success.
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' Level 1 uses columns 5 and 7 around the answer and expects column 8.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(5).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(7).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(5).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(7).Text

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

                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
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

                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If

        ' Level 2 uses columns 9 and 11. Comparing with ReponseOk gives the same result as
        ' comparing with Tampon1Ok, because it was copied from Tampon1Ok just above.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(9).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(11).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(9).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(11).Text

            ' ReponseOk equals Tampon1Ok here, so this is the same exact-text check as in levels 0
            ' and 1.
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

                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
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

                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' Level 3 places the answer between columns 13 and 15.
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(13).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(15).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(13).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(15).Text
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


                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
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

                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' Level 4 places the answer between columns 17 and 19. An index above 4 runs none of these
        ' branches.
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(17).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(19).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(17).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(19).Text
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

                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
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

                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' Both branches append the same row: the DateDuJour text, then SubItems 1 to 14, which the
        ' writer below reads back by index.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)

                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                ' DES is used with an 8-byte key from the UTF-8 bytes of a fixed literal, and the
                ' key is reused as IV. Default CBC mode with PKCS7 padding rounds the ciphertext
                ' up to a multiple of 8 bytes. A 3-byte answer gives 8 bytes, which is 12 Base64
                ' characters.
                Dim b1() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim d As New DESCryptoServiceProvider
                d.Key = key
                d.IV = key
                Dim sf As ICryptoTransform = d.CreateEncryptor
                Dim result() As Byte = sf.TransformFinalBlock(b1, 0, b1.Length)
                reponseCoder = Convert.ToBase64String(result)
                .SubItems.Add(reponseCoder)

                ' The expected answer is encrypted into column 7 in the same way. Because key and
                ' IV never change here, equal texts give equal ciphertexts.
                Dim b2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim d2 As New DESCryptoServiceProvider
                d2.Key = key2
                d2.IV = key2
                Dim sf2 As ICryptoTransform = d2.CreateEncryptor
                Dim result2() As Byte = sf2.TransformFinalBlock(b2, 0, b2.Length)
                reponseOkCoder = Convert.ToBase64String(result2)
                .SubItems.Add(reponseOkCoder)

                ' Columns 8 to 14 hold the two rebuilt statements, then observation, time, points,
                ' Reste and ResteOk.
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)


            End With
        Else
            ' This branch uses the same layout and encryption as the empty-list branch above.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                Dim b1() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim d As New DESCryptoServiceProvider
                d.Key = key
                d.IV = key
                Dim sf As ICryptoTransform = d.CreateEncryptor
                Dim result() As Byte = sf.TransformFinalBlock(b1, 0, b1.Length)
                reponseCoder = Convert.ToBase64String(result)

                .SubItems.Add(reponseCoder)

                Dim b2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim d2 As New DESCryptoServiceProvider
                d2.Key = key2
                d2.IV = key2
                Dim sf2 As ICryptoTransform = d2.CreateEncryptor
                Dim result2() As Byte = sf2.TransformFinalBlock(b2, 0, b2.Length)
                reponseOkCoder = Convert.ToBase64String(result2)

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
        ' The row already holds copies of these texts, so clearing the controls for the next
        ' question leaves the stored row unchanged.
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
        ' Opening textfile1 without append replaces its content, so the whole list is written
        ' again as lines of 15 fields joined by "|". A row shorter than 15 columns would throw.
        Dim sw As New StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        ' Close flushes the buffered lines to the file.
        sw.Close()
        ' Disabling the button blocks a second submission of the same question, since Reponse is
        ' already locked.
        BtnReponse.Enabled = False

    End Sub

#Region "Choix_de_l'operation"
    ''' <summary>
    ''' Starts a question for the selected level. Timer1 starts and Chrono is set from ListView4 row
    ''' 0 column 2. Two random numbers go into Nombre1 and Nombre2. A random ListView5 row is chosen
    ''' and kept in QuestionPasseSimpleIndicatif, its question columns are shown in OperationFait,
    ''' and the expected answer is kept in Tampon1Ok for BtnReponse_Click. The result display is
    ''' hidden, the answer box is enabled, and the level list is locked until the answer is checked.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            ' Randomize seeds Rnd from the system timer, so successive questions differ.
            Randomize()
            Dim z As Integer
            ' Rnd() lies in [0, 1), so z runs from 0 to 19 and Nombre2 from 1 to 100. Nombre1 =
            ' Nombre2 * z is therefore a multiple of Nombre2. For example, 7 * 3 gives 21, and z =
            ' 0 gives 0.
            z = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = (Nombre2.Text) * z


            ' Int(Count * Rnd()) lies between 0 and Count - 1. With 12 rows and Rnd() = 0.9,
            ' Int(10.8) gives 10. An empty ListView5 gives i = 0, and Item(0) then throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            ' The chosen row is stored in the form field QuestionPasseSimpleIndicatif, which
            ' BtnReponse_Click reads to rebuild the statement.
            QuestionPasseSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 0 shows column 0 plus columns 1 to 3 and expects column 4. In general, level k
            ' shows columns 4k+1 to 4k+3 and expects 4k+4, matching what BtnReponse_Click reads.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(0).Text + QuestionPasseSimpleIndicatif.SubItems.Item(1).Text + QuestionPasseSimpleIndicatif.SubItems.Item(2).Text + QuestionPasseSimpleIndicatif.SubItems.Item(3).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems.Item(4).Text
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
            ' NiveauFait is locked so the level cannot change before BtnReponse_Click picks its
            ' columns by the same index.
            NiveauFait.Enabled = False
            ' Reste is shown only for level 1. Levels 0, 2, 3 and 4 hide it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Levels 1 to 4 repeat the level-0 steps with other columns and a different Nombre1 range.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

            Randomize()
            ' For levels 1 to 4, Nombre1 is 0 to 9999 and has no link to Nombre2, which is 1 to
            ' 100.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 1 shows columns 5 to 7 and expects column 8.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(0).Text + QuestionPasseSimpleIndicatif.SubItems.Item(5).Text + QuestionPasseSimpleIndicatif.SubItems.Item(6).Text + QuestionPasseSimpleIndicatif.SubItems.Item(7).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems.Item(8).Text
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
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 2 shows columns 9 to 11 and expects column 12.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(0).Text + QuestionPasseSimpleIndicatif.SubItems.Item(9).Text + QuestionPasseSimpleIndicatif.SubItems.Item(10).Text + QuestionPasseSimpleIndicatif.SubItems.Item(11).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems.Item(12).Text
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
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 3 shows columns 13 to 15 and expects column 16.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(0).Text + QuestionPasseSimpleIndicatif.SubItems.Item(13).Text + QuestionPasseSimpleIndicatif.SubItems.Item(14).Text + QuestionPasseSimpleIndicatif.SubItems.Item(15).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems.Item(16).Text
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
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 4 shows columns 17 to 19 and expects column 20, so ListView5 rows need at
            ' least 21 columns at this level.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(0).Text + QuestionPasseSimpleIndicatif.SubItems.Item(17).Text + QuestionPasseSimpleIndicatif.SubItems.Item(18).Text + QuestionPasseSimpleIndicatif.SubItems.Item(19).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems.Item(20).Text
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
#End Region


End Class
