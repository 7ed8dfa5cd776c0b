Imports System.IO
Imports System.Security.Cryptography
Partial Public Class PrimaireDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'CHRONO
        Chrono.Text -= 1

        ' Chrono.Text is parsed as a number for the decrement just above and for this test, then
        ' stored back as text, so it must always hold a numeric string. The timer is stopped
        ' first, so this block runs once per question and Chrono never goes below zero.
        If Chrono.Text = 0 Then

            Timer1.Stop()

            ' Level n reads the text before and after the blank from SubItems(4n+1) and
            ' SubItems(4n+3); for example, level 2 uses 9 and 11. EnonceFait puts the typed answer
            ' in the blank, and ReponseEnonce puts the expected one, copied from Tampon1Ok. If no
            ' level is selected, none of the five blocks runs and both sentences keep their
            ' earlier text.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(1).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(3).Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(5).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(7).Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(9).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(11).Text
            End If

            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(13).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(15).Text
            End If

            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(17).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(19).Text
            End If

            ' Timeout display: the miss image and the time-up label appear, the answer box is
            ' locked and the level list is unlocked for the next choice.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 holds the observation and points for a miss, and row 0, column 2
            ' holds the allotted time. Chrono is 0 here, so Temps equals the whole allotted time;
            ' for example, 30 - 0 gives 30.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15-column row: date, user, subject, lesson, level,
            ' prompt, encrypted answer, encrypted expected answer, the two sentences, observation,
            ' time, points, Reste and ResteOk. The export loop below reads exactly indexes 0 to 14
            ' of these.
            If ListView1.Items.Count = 0 Then
                'Enregistrer'
                Dim item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)


                'ENCODE

                Dim tableauValuer() As Byte
                ' The answer's UTF-8 bytes are DES-encrypted with key and IV both taken from the
                ' same 8-byte literal. The provider's default CBC mode and PKCS7 padding round the
                ' output up to the next multiple of 8 bytes, so a 5-byte answer gives 8 bytes (12
                ' Base64 characters) and an 8-byte answer gives 16 bytes. The same text always
                ' yields the same Base64 string.
                tableauValuer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim keybyte() As Byte
                keybyte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider

                des.Key = keybyte
                des.IV = keybyte

                Dim ICT As ICryptoTransform
                ICT = des.CreateEncryptor

                Dim tableauValuer1() As Byte
                tableauValuer1 = ICT.TransformFinalBlock(tableauValuer, 0, tableauValuer.Length)

                ' The Base64 text is also kept in reponseCoder beyond this method.
                reponseCoder = Convert.ToBase64String(tableauValuer1)
                item.SubItems.Add(reponseCoder)


                'ENCODE 2

                Dim tableauValuer2() As Byte
                ' The expected answer goes through the identical transform, so equal answers
                ' produce equal strings in columns 6 and 7.
                tableauValuer2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keybyte2() As Byte
                keybyte2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des1 As New DESCryptoServiceProvider

                des1.Key = keybyte2
                des1.IV = keybyte2

                Dim ICT2 As ICryptoTransform
                ICT2 = des1.CreateEncryptor

                Dim tableauValuer3() As Byte
                tableauValuer3 = ICT2.TransformFinalBlock(tableauValuer2, 0, tableauValuer2.Length)

                reponseOkCoder = Convert.ToBase64String(tableauValuer3)
                item.SubItems.Add(reponseOkCoder)


                'FIN CRYPTAGE
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing
            Else

                Dim item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)


                'ENCODE

                Dim tableauValuer() As Byte
                tableauValuer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim keybyte() As Byte
                keybyte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider

                des.Key = keybyte
                des.IV = keybyte

                Dim ICT As ICryptoTransform
                ICT = des.CreateEncryptor

                Dim tableauValuer1() As Byte
                tableauValuer1 = ICT.TransformFinalBlock(tableauValuer, 0, tableauValuer.Length)

                reponseCoder = Convert.ToBase64String(tableauValuer1)
                item.SubItems.Add(reponseCoder)


                'ENCODE 2

                Dim tableauValuer2() As Byte
                tableauValuer2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keybyte2() As Byte
                keybyte2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des1 As New DESCryptoServiceProvider

                des1.Key = keybyte2
                des1.IV = keybyte2

                Dim ICT2 As ICryptoTransform
                ICT2 = des1.CreateEncryptor

                Dim tableauValuer3() As Byte
                tableauValuer3 = ICT2.TransformFinalBlock(tableauValuer2, 0, tableauValuer2.Length)

                reponseOkCoder = Convert.ToBase64String(tableauValuer3)
                item.SubItems.Add(reponseOkCoder)

                'FIN CRYPTAGE
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing
            End If

            'RE-INITIALISER VALEUR'

            DateDuJour.Text = System.DateTime.Now
            ' Reset for the next question: the date column takes the current time and the user
            ' name is re-read from the Identification form's Login box. Reste is cleared here, but
            ' ResteOk is not.
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' When Reponse held text, clearing it raises TextChanged, which re-enables BtnReponse.
            ' The disable at the end of this block must therefore stay after the reset.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            'EXPORTER LES RESULTATS EN TEXTE'

            Dim F1 As StreamWriter
            ' The writer is opened without append, so each save rewrites textfile1 with every row
            ' of ListView1 and the file mirrors the list.
            F1 = New StreamWriter(textfile1)
            For Each li As ListViewItem In ListView1.Items
                ' Each row becomes one line, with fields joined by '|' in the column order above.
                ' A row with fewer than 15 subitems would throw here.
                F1.WriteLine(li.Text & "|" & li.SubItems(1).Text & "|" & li.SubItems(2).Text & "|" & li.SubItems(3).Text & "|" & li.SubItems(4).Text & "|" & li.SubItems(5).Text & "|" & li.SubItems(6).Text & "|" & li.SubItems(7).Text & "|" & li.SubItems(8).Text & "|" & li.SubItems(9).Text & "|" & li.SubItems(10).Text & "|" & li.SubItems(11).Text & "|" & li.SubItems(12).Text & "|" & li.SubItems(13).Text & "|" & li.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines to disk.
            F1.Close()

            ' Only BtnOperation is left usable, so the next step has to be drawing a new question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If 'FIN DU CHRONO'

    End Sub
    ''' <summary>
    ''' Any change to the answer box, including one made by code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
