Imports System.IO
Imports System.Security.Cryptography

Partial Public Class C1DevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    Private d As Integer

    'définition des objets utilisés

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the remaining count as text: the string is converted to a number, lowered
        ' by one and stored back as text on every tick. For example, "12" becomes "11". Text that
        ' is not numeric would throw here.
        Chrono.Text -= 1

        ' The count has reached zero before any answer was submitted. This is the time-out path,
        ' so the question is recorded as failed.
        If Chrono.Text = 0 Then


            ' The timer is stopped first so that later ticks cannot take the count below zero or
            ' log the same question a second time.
            Timer1.Stop()


            ' The selected level picks which pair of subitems surround the blank. Level n uses
            ' subitems 4n+1 and 4n+3; for example, level 2 uses 9 and 11. At most one of these
            ' five blocks runs, and an index outside 0 to 4 leaves the three sentence fields
            ' unchanged.
            If NiveauFait.SelectedIndex = 0 Then

                ' The expected answer held in Tampon1Ok is copied into ReponseOk, because the log
                ' row below encrypts ReponseOk.
                ReponseOk.Text = Tampon1Ok.Text

                ' With String operands, + joins the text. EnonceFait is the sentence with whatever
                ' the student typed, and ReponseEnonce is the same sentence with the expected
                ' answer.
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


            ' The time-out display shows the failure image and the timed-out label and hides the
            ' success elements.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            ' Answer entry is locked, and the level becomes selectable again for the next
            ' question.
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 holds the remark and points for a failed answer. A time-out
            ' therefore scores the same as a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text


            ' The elapsed time is the allotted time (row 0, column 2) minus what remains. Chrono
            ' is 0 here, so Temps equals the full allotment; for example, "45" - "0" gives 45.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15-column row. The columns are date, user, subject,
            ' lesson, level, question, encrypted answer, encrypted expected answer, student
            ' sentence, correct sentence, remark, time, points, Reste and ResteOk. The file writer
            ' below reads back exactly these indices, 0 to 14.
            If ListView1.Items.Count = 0 Then


                'ajout dans ListV1 quand liste vide
                Dim element As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                element.SubItems.Add(NomUtilisateur.Text)
                element.SubItems.Add(MatiereFait.Text)
                element.SubItems.Add(LessonFait.Text)
                element.SubItems.Add(NiveauFait.Text)
                element.SubItems.Add(OperationFait.Text)

                ' The typed answer is DES-encrypted with a constant used as both Key and IV, then
                ' Base64-encoded. Because the key and IV never change, equal answers always
                ' produce equal stored strings.
                Dim reponseCodeString = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim reponseKeyString = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponse As New DESCryptoServiceProvider
                tdesReponse.Key = reponseKeyString
                tdesReponse.IV = reponseKeyString
                Dim ctransformReponse As ICryptoTransform = tdesReponse.CreateEncryptor
                Dim reponseFin As Byte() = ctransformReponse.TransformFinalBlock(reponseCodeString, 0, reponseCodeString.Length)
                reponseCoder = System.Convert.ToBase64String(reponseFin)
                element.SubItems.Add(reponseCoder)

                Dim reponseOkCodeString = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim reponseOkKeyString = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponseOk As New DESCryptoServiceProvider
                tdesReponseOk.Key = reponseOkKeyString
                tdesReponseOk.IV = reponseOkKeyString
                Dim ctransformReponseOk As ICryptoTransform = tdesReponseOk.CreateEncryptor
                Dim reponseOkFin As Byte() = ctransformReponseOk.TransformFinalBlock(reponseOkCodeString, 0, reponseOkCodeString.Length)
                reponseOkCoder = System.Convert.ToBase64String(reponseOkFin)
                element.SubItems.Add(reponseOkCoder)

                element.SubItems.Add(EnonceFait.Text)
                element.SubItems.Add(ReponseEnonce.Text)
                element.SubItems.Add(Observation.Text)
                element.SubItems.Add(Temps.Text)
                element.SubItems.Add(Point.Text)
                element.SubItems.Add(Reste.Text)
                element.SubItems.Add(ResteOk.Text)
                ' Only the local reference is cleared; the row stays in ListView1.
                element = Nothing

            Else

                'ajout dans ListV1 quand liste déja remplie = sinon on perd le contenu ancien

                Dim element As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                element.SubItems.Add(NomUtilisateur.Text)
                element.SubItems.Add(MatiereFait.Text)
                element.SubItems.Add(LessonFait.Text)
                element.SubItems.Add(NiveauFait.Text)
                element.SubItems.Add(OperationFait.Text)

                Dim reponseCodeString = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim reponseKeyString = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponse As New DESCryptoServiceProvider
                tdesReponse.Key = reponseKeyString
                tdesReponse.IV = reponseKeyString
                Dim ctransformReponse As ICryptoTransform = tdesReponse.CreateEncryptor
                Dim reponseFin As Byte() = ctransformReponse.TransformFinalBlock(reponseCodeString, 0, reponseCodeString.Length)
                reponseCoder = System.Convert.ToBase64String(reponseFin)
                element.SubItems.Add(reponseCoder)

                Dim reponseOkCodeString = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim reponseOkKeyString = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesReponseOk As New DESCryptoServiceProvider
                tdesReponseOk.Key = reponseOkKeyString
                tdesReponseOk.IV = reponseOkKeyString
                Dim ctransformReponseOk As ICryptoTransform = tdesReponseOk.CreateEncryptor
                Dim reponseOkFin As Byte() = ctransformReponseOk.TransformFinalBlock(reponseOkCodeString, 0, reponseOkCodeString.Length)
                reponseOkCoder = System.Convert.ToBase64String(reponseOkFin)
                element.SubItems.Add(reponseOkCoder)

                element.SubItems.Add(EnonceFait.Text)
                element.SubItems.Add(ReponseEnonce.Text)
                element.SubItems.Add(Observation.Text)
                element.SubItems.Add(Temps.Text)
                element.SubItems.Add(Point.Text)
                element.SubItems.Add(Reste.Text)
                element.SubItems.Add(ResteOk.Text)
                element = Nothing

            End If

            ' The form is reset for the next question. The date and user name are refreshed so
            ' that the next row carries current values.
            DateDuJour.Text = Date.Now()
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


            ' StreamWriter(path) overwrites the file. The whole of ListView1 is rewritten each
            ' time, which is why earlier rows must stay in the list.
            Dim twriter As StreamWriter = New StreamWriter(textfile1)

            'ajout dans fichier texte

            For Each element As ListViewItem In ListView1.Items
                ' Each row is written as subitems 0 to 14 joined by "|". A row with fewer than 15
                ' subitems would throw here.
                twriter.WriteLine(element.Text & "|" & element.SubItems(1).Text & "|" & element.SubItems(2).Text & "|" & element.SubItems(3).Text & "|" & element.SubItems(4).Text & "|" & element.SubItems(5).Text & "|" & element.SubItems(6).Text & "|" & element.SubItems(7).Text & "|" & element.SubItems(8).Text & "|" & element.SubItems(9).Text & "|" & element.SubItems(10).Text & "|" & element.SubItems(11).Text & "|" & element.SubItems(12).Text & "|" & element.SubItems(13).Text & "|" & element.SubItems(14).Text)

            Next
            ' Closing the writer flushes the buffered lines to disk.
            twriter.Close()

            ' This runs after Reponse.Text was cleared above, which raises TextChanged and
            ' re-enables BtnReponse. Setting the button here makes "disabled" the final state.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer box, including clearing it in code, turns the submit button back
    ''' on.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
