Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaryDevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ' ---------------- CHRONO ---------------------

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the remaining count as text; VB converts it to a number, subtracts one and
        ' writes it back, so it must contain a numeric value or the tick throws. A limit of 30
        ' reaches zero on the thirtieth tick.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            ' Stopping here keeps the count at zero for the Temps calculation below; a running
            ' timer would keep decrementing Chrono past zero.
            Timer1.Stop()
            '-------------- FIN CHRONO OPERATION --------------
            If NiveauFait.SelectedIndex = 0 Then
                ' For level k the question row supplies the text before and after the blank at
                ' columns 4k+1 and 4k+3 (level 2 uses 9 and 11). EnonceFait splices in what the
                ' pupil typed and ReponseEnonce splices in the expected answer from Tampon1Ok. An
                ' index outside 0–4 leaves all three fields unchanged.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(1).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems.Item(3).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems.Item(1).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems.Item(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(5).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems.Item(7).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems.Item(5).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems.Item(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(9).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems.Item(11).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems.Item(9).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems.Item(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(13).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems.Item(15).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems.Item(13).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems.Item(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(17).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems.Item(19).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems.Item(17).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems.Item(19).Text
            End If

            ' A timeout shows the failure picture and the time-out label, locks the answer box and
            ' frees the level selector for the next question.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 holds the observation and points for a wrong answer, and a
            ' timeout is scored the same way; row 0, column 2 is the time limit.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the limit minus what is left; Chrono is zero here, so Temps equals
            ' the full limit, e.g. 30 − 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            '-------------- FICHIER TEXTE --------------
            If ListView1.Items.Count = 0 Then
                ' Both branches of the empty-list test append the same 15-column row: the date as
                ' the item text, then 14 sub-items in the order the save loop below reads them
                ' back by index 1 to 14.
                Dim item As ListViewItem
                '------------ FICHIER TEXTE -----------
                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)
                ' CODAGE REPONSE
                Dim reponseChaine As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' One fixed eight-character string, 8 bytes in UTF-8, serves as both DES key and
                ' IV; DES accepts only an 8-byte key, so a string of another length would make the
                ' Key assignment throw.
                Dim reponseChaineCle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponse As New DESCryptoServiceProvider
                tdesReponse.Key = reponseChaineCle
                tdesReponse.IV = reponseChaineCle
                Dim encodageReponse As ICryptoTransform
                encodageReponse = tdesReponse.CreateEncryptor
                ' With the provider's default CBC mode and PKCS7 padding, the ciphertext is
                ' rounded up to the next multiple of 8 bytes. A 5-byte answer gives 8 bytes and 12
                ' Base64 characters, and an empty answer still gives one 8-byte block.
                Dim texteCoderReponse As Byte() = encodageReponse.TransformFinalBlock(reponseChaine, 0, reponseChaine.Length)
                ' Base64 text contains only letters, digits, +, / and =, so this column can never
                ' contain the | separator used in the file.
                reponseCoder = Convert.ToBase64String(texteCoderReponse)
                item.SubItems.Add(reponseCoder)
                ' CODAGE REPONSE OK
                Dim reponseOkChaine As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer goes through the same steps, so the saved row carries both
                ' the pupil's answer and the correct one in the same form.
                Dim reponseOkChaineCle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponseOk As New DESCryptoServiceProvider
                tdesReponseOk.Key = reponseOkChaineCle
                tdesReponseOk.IV = reponseOkChaineCle
                Dim encodageReponseOk As ICryptoTransform
                encodageReponseOk = tdesReponseOk.CreateEncryptor
                Dim texteCoderReponseOk As Byte() = encodageReponseOk.TransformFinalBlock(reponseOkChaine, 0, reponseOkChaine.Length)
                reponseOkCoder = Convert.ToBase64String(texteCoderReponseOk)
                item.SubItems.Add(reponseOkCoder)
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)

                item = Nothing
            Else
                Dim item4 As ListViewItem
                '------------ FICHIER TEXTE -----------
                item4 = ListView1.Items.Add(DateDuJour.Text)
                item4.SubItems.Add(NomUtilisateur.Text)
                item4.SubItems.Add(MatiereFait.Text)
                item4.SubItems.Add(LessonFait.Text)
                item4.SubItems.Add(NiveauFait.Text)
                item4.SubItems.Add(OperationFait.Text)
                ' CODAGE REPONSE
                Dim reponseChaine As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim reponseChaineCle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponse As New DESCryptoServiceProvider
                tdesReponse.Key = reponseChaineCle
                tdesReponse.IV = reponseChaineCle
                Dim encodageReponse As ICryptoTransform
                encodageReponse = tdesReponse.CreateEncryptor
                Dim texteCoderReponse As Byte() = encodageReponse.TransformFinalBlock(reponseChaine, 0, reponseChaine.Length)
                reponseCoder = Convert.ToBase64String(texteCoderReponse)
                item4.SubItems.Add(reponseCoder)
                ' CODAGE REPONSE OK
                Dim reponseOkChaine As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim reponseOkChaineCle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponseOk As New DESCryptoServiceProvider
                tdesReponseOk.Key = reponseOkChaineCle
                tdesReponseOk.IV = reponseOkChaineCle
                Dim encodageReponseOk As ICryptoTransform
                encodageReponseOk = tdesReponseOk.CreateEncryptor
                Dim texteCoderReponseOk As Byte() = encodageReponseOk.TransformFinalBlock(reponseOkChaine, 0, reponseOkChaine.Length)
                reponseOkCoder = Convert.ToBase64String(texteCoderReponseOk)
                item4.SubItems.Add(reponseOkCoder)
                item4.SubItems.Add(EnonceFait.Text)
                item4.SubItems.Add(ReponseEnonce.Text)
                item4.SubItems.Add(Observation.Text)
                item4.SubItems.Add(Temps.Text)
                item4.SubItems.Add(Point.Text)
                item4.SubItems.Add(Reste.Text)
                item4.SubItems.Add(ResteOk.Text)

                item4 = Nothing

            End If
            ' Only the per-question fields are reset; subject, lesson, level, Temps and ResteOk
            ' keep their values for the next row. The date is refreshed so the next row is stamped
            ' with the time of its own save.
            DateDuJour.Text = Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises its TextChanged handler, which enables BtnReponse; the
            ' button is disabled again at the end of this block, so that order must be kept.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            '--------------- FICHIER TEXTE ------------------
            Dim sw As New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                ' Every row must have at least 15 columns; a row read back from file with fewer
                ' fields would make SubItems(14) throw here.
                sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" _
                             & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" _
                             & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" _
                             & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" _
                             & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines to disk; until then the file may not hold the new
            ' content.
            sw.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text, including changes made by code, enables the submit button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
