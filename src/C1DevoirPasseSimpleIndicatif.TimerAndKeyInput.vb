Imports System.Media
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer 'déclaration variables conversion bouton entrer
    '*****************variables de cryptage de la réponse*******************************************
    '***********************************************************************************************
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the remaining count as text. The subtraction converts it to a number and
        ' stores the result back as text, so a non-numeric value here makes the tick throw an
        ' InvalidCastException.
        Chrono.Text -= 1 'Mise à jour du Compteur
        ' The comparison is numeric. Once the count reaches 0 the timer is stopped first, so the
        ' count stays at 0 and the timeout is handled only once.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Each level index k from 0 to 4 takes the sentence parts from question columns 1+4k
            ' and 3+4k and places the answer between them. For k = 2 those are columns 9 and 11.
            ' EnonceFait gets the pupil's answer and ReponseEnonce gets the expected one. Any
            ' other index, such as -1 with nothing selected, leaves all three fields as they were.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
            End If

            ' Shows the timeout state and lets the level be chosen again. The answer box stays
            ' locked until another question is started.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 supplies the observation text and the points for this outcome.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the limit in row 0, column 2 minus what remains. Chrono is 0 here,
            ' so a limit of 60 records 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            '****************************** on enregistre la ligne du devoir sur le listview ********************************

            If ListView1.Items.Count = 0 Then


                ' Both branches build the same 15-column row: date, user, subject, lesson, level,
                ' question, encrypted answer, encrypted expected answer, both sentences,
                ' observation, time, points, Reste and ResteOk. The save loop below reads columns
                ' 0 to 14, so any change to this order or count must be matched there.
                Dim itemDuTraficLocking As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                itemDuTraficLocking.SubItems.Add(NomUtilisateur.Text)
                itemDuTraficLocking.SubItems.Add(MatiereFait.Text)
                itemDuTraficLocking.SubItems.Add(LessonFait.Text)
                itemDuTraficLocking.SubItems.Add(NiveauFait.Text)
                itemDuTraficLocking.SubItems.Add(OperationFait.Text)

                '*****************************************************************
                Dim contentDecryptedR As [Byte]() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The answer's UTF-8 bytes are DES-encrypted with a fixed 8-byte key, which is
                ' also used as the IV, and the result is stored as Base64. With the provider's
                ' default CBC mode and PKCS7 padding, a 5-byte answer becomes one 8-byte block and
                ' 12 Base64 characters. An empty answer still yields one full padding block.
                Dim contentDecrypteR As [Byte]() = Encoding.UTF8.GetBytes("abcde123")
                Dim descsp As New DESCryptoServiceProvider()

                descsp.Key = contentDecrypteR
                descsp.IV = contentDecrypteR

                Dim ict As ICryptoTransform = descsp.CreateEncryptor()

                Dim contentEncryptR As [Byte]() = ict.TransformFinalBlock(contentDecryptedR, 0, contentDecryptedR.Length)

                ' reponseCoder is a class field, so it still holds this encoded answer after the
                ' handler returns.
                reponseCoder = Convert.ToBase64String(contentEncryptR)
                itemDuTraficLocking.SubItems.Add(reponseCoder)
                '**********************************************************************
                Dim contentDecryptedOR As [Byte]() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer is encoded with the same key and IV, so equal texts give
                ' identical Base64 strings and the two columns can be compared without decrypting.
                Dim contentDecrypteOR As [Byte]() = Encoding.UTF8.GetBytes("abcde123")
                Dim descspO As New DESCryptoServiceProvider()

                descspO.Key = contentDecrypteOR
                descspO.IV = contentDecrypteOR

                Dim ictO As ICryptoTransform = descspO.CreateEncryptor()

                Dim contentEncryptOR As [Byte]() = ictO.TransformFinalBlock(contentDecryptedOR, 0, contentDecryptedOR.Length)

                reponseOkCoder = Convert.ToBase64String(contentEncryptOR)
                itemDuTraficLocking.SubItems.Add(reponseOkCoder)

                itemDuTraficLocking.SubItems.Add(EnonceFait.Text)
                itemDuTraficLocking.SubItems.Add(ReponseEnonce.Text)
                itemDuTraficLocking.SubItems.Add(Observation.Text)
                itemDuTraficLocking.SubItems.Add(Temps.Text)
                itemDuTraficLocking.SubItems.Add(Point.Text)
                itemDuTraficLocking.SubItems.Add(Reste.Text)
                itemDuTraficLocking.SubItems.Add(ResteOk.Text)
                itemDuTraficLocking = Nothing
            Else

                ' Same column layout as the empty-list branch, so whether the list was empty does
                ' not change what is recorded.
                Dim itemDuTraficLocking As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                itemDuTraficLocking.SubItems.Add(NomUtilisateur.Text)
                itemDuTraficLocking.SubItems.Add(MatiereFait.Text)
                itemDuTraficLocking.SubItems.Add(LessonFait.Text)
                itemDuTraficLocking.SubItems.Add(NiveauFait.Text)
                itemDuTraficLocking.SubItems.Add(OperationFait.Text)

                '*****************************************************************
                Dim contentDecryptedR As [Byte]() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim contentDecrypteR As [Byte]() = Encoding.UTF8.GetBytes("abcde123")
                Dim descsp As New DESCryptoServiceProvider()

                descsp.Key = contentDecrypteR
                descsp.IV = contentDecrypteR

                Dim ict As ICryptoTransform = descsp.CreateEncryptor()

                Dim contentEncryptR As [Byte]() = ict.TransformFinalBlock(contentDecryptedR, 0, contentDecryptedR.Length)

                reponseCoder = Convert.ToBase64String(contentEncryptR)
                itemDuTraficLocking.SubItems.Add(reponseCoder)
                '**********************************************************************
                Dim contentDecryptedOR As [Byte]() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim contentDecrypteOR As [Byte]() = Encoding.UTF8.GetBytes("abcde123")
                Dim descspO As New DESCryptoServiceProvider()

                descspO.Key = contentDecrypteOR
                descspO.IV = contentDecrypteOR

                Dim ictO As ICryptoTransform = descspO.CreateEncryptor()

                Dim contentEncryptOR As [Byte]() = ictO.TransformFinalBlock(contentDecryptedOR, 0, contentDecryptedOR.Length)

                reponseOkCoder = Convert.ToBase64String(contentEncryptOR)
                itemDuTraficLocking.SubItems.Add(reponseOkCoder)

                itemDuTraficLocking.SubItems.Add(EnonceFait.Text)
                itemDuTraficLocking.SubItems.Add(ReponseEnonce.Text)
                itemDuTraficLocking.SubItems.Add(Observation.Text)
                itemDuTraficLocking.SubItems.Add(Temps.Text)
                itemDuTraficLocking.SubItems.Add(Point.Text)
                itemDuTraficLocking.SubItems.Add(Reste.Text)
                itemDuTraficLocking.SubItems.Add(ResteOk.Text)
                itemDuTraficLocking = Nothing
            End If

            '****************************** Mise à jour du date et nom utilisateur et des champs  ********************************
            DateDuJour.Text = Date.Now()
            ' The fields are cleared only after the row was built from them. DateDuJour now holds
            ' the current time, which will date the next recorded attempt. Clearing a non-empty
            ' Reponse raises Reponse_TextChanged, which re-enables BtnReponse.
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

            '****************************** sauvegarder sur un fichier texte ********************************************
            Dim monFichier As New StreamWriter(textfile1)
            ' The whole list is written to textfile1, replacing its previous content, one line per
            ' row with columns joined by |. A row with fewer than 15 columns makes SubItems throw
            ' here, and text containing | would produce extra columns when the line is split
            ' again.
            Dim Colonnes As ListViewItem
            For Each Colonnes In ListView1.Items
                monFichier.WriteLine(Colonnes.Text & "|" + Colonnes.SubItems(1).Text & "|" + Colonnes.SubItems(2).Text & "|" + Colonnes.SubItems(3).Text & "|" + Colonnes.SubItems(4).Text & "|" + Colonnes.SubItems(5).Text & "|" + Colonnes.SubItems(6).Text & "|" + Colonnes.SubItems(7).Text & "|" + Colonnes.SubItems(8).Text & "|" + Colonnes.SubItems(9).Text & "|" + Colonnes.SubItems(10).Text & "|" + Colonnes.SubItems(11).Text & "|" + Colonnes.SubItems(12).Text & "|" + Colonnes.SubItems(13).Text & "|" + Colonnes.SubItems(14).Text)
            Next
            ' Closing flushes the buffered lines to disk and releases the file.
            monFichier.Close()

            ' Disabled after the fields are cleared, because clearing Reponse has just re-enabled
            ' it through TextChanged.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        ' Any change to the answer text, including clearing it from code, makes the answer button
        ' usable again.
        BtnReponse.Enabled = True
    End Sub
End Class
