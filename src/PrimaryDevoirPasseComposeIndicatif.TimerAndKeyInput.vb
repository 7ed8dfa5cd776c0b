Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'CountDown
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Stopping first keeps later ticks from taking Chrono below zero.
            Timer1.Stop()

            ' Each level k (0 to 4) places the answer between question-row columns 4k+1 and 4k+3,
            ' and column 4k+2 is left out. Level 2, for example, uses columns 9 and 11. EnonceFait
            ' shows whatever the pupil typed in that place, and ReponseEnonce shows the expected
            ' answer from Tampon1Ok.
            If NiveauFait.SelectedIndex = 0 Then
                ' On timeout the expected answer is still copied into ReponseOk, so the saved row
                ' carries it next to the partial answer.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(1).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(5).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(9).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(13).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(17).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(19).Text
            End If

            ' Timeout display: the failure image and TempsFini appear, while TexteRater stays as
            ' it was. The success image and text are hidden. The answer box is locked and the
            ' level list is unlocked for the next question.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            'technique pour enregistrer dans le listview  bouton mobile 
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            ' A timeout is scored from row 1 of ListView4, which gives the observation in column 0
            ' and the points in column 1. Row 0 column 2 is the allowance that Chrono starts from.
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Elapsed time is the allowance minus what is left on Chrono. Chrono is 0 at this
            ' point, so an allowance of 30 gives a Temps of 30. Both texts are converted to
            ' numbers for the subtraction.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            'Cryptage reponse
            If ListView1.Items.Count = 0 Then


                'remplissage de la première ligne du listview
                Dim QuestionPasseComposeIndicatif = ListView1.Items.Add(DateDuJour.Text)
                ' This local shadows the form-level item of the same name only inside this block.
                ' The new ListView1 row takes the texts of DateDuJour, NomUtilisateur,
                ' MatiereFait, LessonFait, NiveauFait and OperationFait, and the writer below
                ' reads them back as the row text and SubItems 1 to 5.
                QuestionPasseComposeIndicatif.SubItems.Add(NomUtilisateur.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(MatiereFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(LessonFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(NiveauFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(OperationFait.Text)

                'REPONSE CRYPTER
                Dim octetsReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The typed answer is DES-encrypted with an 8-byte key, the UTF-8 bytes of a fixed
                ' literal, which is the length DES requires. The same bytes serve as IV. With the
                ' default CBC mode and PKCS7 padding, the output is rounded up to the next
                ' multiple of 8 bytes. An empty or 5-byte answer gives 8 bytes (12 Base64
                ' characters), and an 8-byte answer gives 16 bytes (24 characters).
                Dim keyReponse1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim obDsReponse As New Security.Cryptography.DESCryptoServiceProvider()
                obDsReponse.Key = keyReponse1
                obDsReponse.IV = keyReponse1 'initialization vector = key
                Dim transformReponse As Security.Cryptography.ICryptoTransform = obDsReponse.CreateEncryptor()
                Dim crypterReponse As Byte() = transformReponse.TransformFinalBlock(octetsReponse, 0, octetsReponse.Length)
                ' reponseCoder is a form-level field, so the last ciphertext outlives this
                ' handler. Decoding it needs the same key and IV.
                reponseCoder = Convert.ToBase64String(crypterReponse)
                QuestionPasseComposeIndicatif.SubItems.Add(reponseCoder)

                'REPONSEOK CRYPTER
                Dim octetsReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer is encrypted the same way into column 7. With key and IV
                ' fixed, the two ciphertexts are equal exactly when the typed and expected texts
                ' are byte-identical.
                Dim keyReponseOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim obDsReponseOk As New Security.Cryptography.DESCryptoServiceProvider()
                obDsReponseOk.Key = keyReponseOk1
                obDsReponseOk.IV = keyReponseOk1 'initialization vector = key
                Dim transformReponseOk As Security.Cryptography.ICryptoTransform = obDsReponseOk.CreateEncryptor()
                Dim crypterReponseOk As Byte() = transformReponseOk.TransformFinalBlock(octetsReponseOk, 0, octetsReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(crypterReponseOk)
                QuestionPasseComposeIndicatif.SubItems.Add(reponseOkCoder)


                ' Columns 8 to 14 follow in the order the file writer reads them: both rebuilt
                ' statements, then observation, time, points, Reste and ResteOk.
                QuestionPasseComposeIndicatif.SubItems.Add(EnonceFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(ReponseEnonce.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Observation.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Temps.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Point.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Reste.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(ResteOk.Text)
                ' Clearing the local reference leaves the row itself in ListView1.
                QuestionPasseComposeIndicatif = Nothing

            Else
                ' This branch builds the same 15-column row with the same encryption as the
                ' empty-list branch.
                Dim QuestionPasseComposeIndicatif As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(NomUtilisateur.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(MatiereFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(LessonFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(NiveauFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(OperationFait.Text)

                'REPONSE CRYPTER
                Dim octetsReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim keyReponse As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim obDsReponse As New Security.Cryptography.DESCryptoServiceProvider()
                obDsReponse.Key = keyReponse
                obDsReponse.IV = keyReponse 'initialization vector = key
                Dim transformReponse As Security.Cryptography.ICryptoTransform = obDsReponse.CreateEncryptor()
                Dim crypterReponse As Byte() = transformReponse.TransformFinalBlock(octetsReponse, 0, octetsReponse.Length)
                reponseCoder = Convert.ToBase64String(crypterReponse)
                QuestionPasseComposeIndicatif.SubItems.Add(reponseCoder)


                'REPONSEOK CRYPTER
                Dim octetsReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim obDsReponseOk As New Security.Cryptography.DESCryptoServiceProvider()
                obDsReponseOk.Key = keyReponseOk
                obDsReponseOk.IV = keyReponseOk 'initialization vector = key
                Dim transformReponseOk As Security.Cryptography.ICryptoTransform = obDsReponseOk.CreateEncryptor()
                Dim crypterReponseOk As Byte() = transformReponseOk.TransformFinalBlock(octetsReponseOk, 0, octetsReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(crypterReponseOk)
                QuestionPasseComposeIndicatif.SubItems.Add(reponseOkCoder)

                QuestionPasseComposeIndicatif.SubItems.Add(EnonceFait.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(ReponseEnonce.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Observation.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Temps.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Point.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(Reste.Text)
                QuestionPasseComposeIndicatif.SubItems.Add(ResteOk.Text)
                QuestionPasseComposeIndicatif = Nothing
            End If
            ' The form is reset for the next question. DateDuJour gets the current date and time
            ' as text, and NomUtilisateur is refilled from Identification.Login.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' If Reponse held text, clearing it raises Reponse_TextChanged, which re-enables
            ' BtnReponse. That is why BtnReponse is disabled again only at the end of this block.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' A StreamWriter opened on a path replaces the file's content, so every ListView1 row
            ' is rewritten on each save. Each row becomes one line of 15 fields joined by "|": the
            ' row text and SubItems 1 to 14. A row with fewer than 15 columns would throw here.
            Dim objWriter As New StreamWriter(textfile1)
            For Each QuestionPasseComposeIndicatif As ListViewItem In ListView1.Items
                objWriter.WriteLine(QuestionPasseComposeIndicatif.Text + "|" + QuestionPasseComposeIndicatif.SubItems(1).Text + "|" + QuestionPasseComposeIndicatif.SubItems(2).Text + "|" + QuestionPasseComposeIndicatif.SubItems(3).Text + "|" + QuestionPasseComposeIndicatif.SubItems(4).Text + "|" + QuestionPasseComposeIndicatif.SubItems(5).Text + "|" + QuestionPasseComposeIndicatif.SubItems(6).Text + "|" + QuestionPasseComposeIndicatif.SubItems(7).Text + "|" + QuestionPasseComposeIndicatif.SubItems(8).Text + "|" + QuestionPasseComposeIndicatif.SubItems(9).Text + "|" + QuestionPasseComposeIndicatif.SubItems(10).Text + "|" + QuestionPasseComposeIndicatif.SubItems(11).Text + "|" + QuestionPasseComposeIndicatif.SubItems(12).Text + "|" + QuestionPasseComposeIndicatif.SubItems(13).Text + "|" + QuestionPasseComposeIndicatif.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines and releases textfile1.
            objWriter.Close()

            ' This runs after the clears above, so the TextChanged handler cannot leave BtnReponse
            ' enabled. BtnOperation is left as the way to continue.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text enables BtnReponse, including changes made in code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
