Partial Public Class FC1DevoirSymetriePoint
    Inherits System.Windows.Forms.Form

    Dim d As Integer
    Dim item4 As ListViewItem

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Subtracting 1 turns Chrono's text into a number and stores the result back as text, so a
        ' non-numeric Chrono throws here; comparing the text with 0 is also numeric.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then

            Timer1.Stop()
            ' The expected answer, held apart in Tampon1Ok while the attempt is open, is revealed
            ' only when the attempt closes.
            ReponseOk.Text = Tampon1Ok.Text


            ' In a single-line If, every statement after Then runs only when k is 0, including the
            ' one after the colon; otherwise both fields keep their values.
            If k = 0 Then EnonceFait.Text = Reponse.Text : ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation and points for a failed attempt; row 0
            ' holds the success values and the time limit.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time used is the limit minus the count left. At timeout Chrono is 0, so with a limit
            ' of 30 Temps becomes 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append a row of 15 columns in this order: date, user, subject, lesson,
            ' level, question, encrypted answer, encrypted expected answer, the two shown answers,
            ' observation, time, points, Reste and ResteOk. The save loop below reads columns 0 to
            ' 14 by index, so this order and count must match it.
            If ListView1.Items.Count = 0 Then
                Dim item1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                item1.SubItems.Add(NomUtilisateur.Text)
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)


                ''REPONSE CODER''
                ''Démarrage du processus de cryptage''
                Dim reponseAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The same eight UTF-8 bytes serve as both the DES key and the IV, and DES needs
                ' exactly eight bytes for each.
                Dim cleAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseurDeCryptage As New System.Security.Cryptography.DESCryptoServiceProvider()
                fournisseurDeCryptage.Key = cleAEncoder
                fournisseurDeCryptage.IV = cleAEncoder
                Dim creerEncryptor As System.Security.Cryptography.ICryptoTransform = fournisseurDeCryptage.CreateEncryptor()
                ' With the provider's default CBC mode and PKCS7 padding, the output is always a
                ' whole number of 8-byte blocks: an empty answer gives 8 bytes and a 9-byte answer
                ' gives 16.
                Dim reponseCodeEncodees As Byte() = creerEncryptor.TransformFinalBlock(reponseAEncoder, 0, reponseAEncoder.Length)

                'Retourne le texte crypté en utilisant le codage Base64'
                reponseCoder = Convert.ToBase64String(reponseCodeEncodees)
                ' Base64 of 8 bytes is 12 characters and of 16 bytes is 24. Base64 never produces
                ' '|', so this column cannot break the file's separator.
                item1.SubItems.Add(reponseCoder)


                ''REPONSE OK CODER''
                ''Démarrage du processus de cryptage''
                Dim reponseOkAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer is encrypted the same way into its own column.
                Dim cleOkAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseurOkDeCryptage As New System.Security.Cryptography.DESCryptoServiceProvider()
                fournisseurOkDeCryptage.Key = cleOkAEncoder
                fournisseurOkDeCryptage.IV = cleOkAEncoder
                Dim creerOkEncryptor As System.Security.Cryptography.ICryptoTransform = fournisseurOkDeCryptage.CreateEncryptor()
                Dim reponseOkCodeEncodees As Byte() = creerOkEncryptor.TransformFinalBlock(reponseOkAEncoder, 0, reponseOkAEncoder.Length)

                'Retourne le texte crypté en utilisant le codage Base64'
                reponseOkCoder = Convert.ToBase64String(reponseOkCodeEncodees)
                item1.SubItems.Add(reponseOkCoder)

                item1.SubItems.Add(EnonceFait.Text)
                item1.SubItems.Add(ReponseEnonce.Text)
                item1.SubItems.Add(Observation.Text)
                item1.SubItems.Add(Temps.Text)
                item1.SubItems.Add(Point.Text)

                item1.SubItems.Add(Reste.Text)
                item1.SubItems.Add(ResteOk.Text)


                item1 = Nothing
            Else

                ' Same row layout as the branch above.
                Dim item1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                item1.SubItems.Add(NomUtilisateur.Text)
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)


                ''REPONSE CODER''
                ''Démarrage du processus de cryptage''
                Dim reponseAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cleAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseurDeCryptage As New System.Security.Cryptography.DESCryptoServiceProvider()
                fournisseurDeCryptage.Key = cleAEncoder
                fournisseurDeCryptage.IV = cleAEncoder
                Dim creerEncryptor As System.Security.Cryptography.ICryptoTransform = fournisseurDeCryptage.CreateEncryptor()
                Dim reponseCodeEncodees As Byte() = creerEncryptor.TransformFinalBlock(reponseAEncoder, 0, reponseAEncoder.Length)

                'Retourne le texte crypté en utilisant le codage Base64'
                reponseCoder = Convert.ToBase64String(reponseCodeEncodees)
                item1.SubItems.Add(reponseCoder)


                ''REPONSE OK CODER''
                ''Démarrage du processus de cryptage''
                Dim reponseOkAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleOkAEncoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseurOkDeCryptage As New System.Security.Cryptography.DESCryptoServiceProvider()
                fournisseurOkDeCryptage.Key = cleOkAEncoder
                fournisseurOkDeCryptage.IV = cleOkAEncoder
                Dim creerOkEncryptor As System.Security.Cryptography.ICryptoTransform = fournisseurOkDeCryptage.CreateEncryptor()
                Dim reponseOkCodeEncodees As Byte() = creerOkEncryptor.TransformFinalBlock(reponseOkAEncoder, 0, reponseOkAEncoder.Length)

                'Retourne le texte crypté en utilisant le codage Base64'
                reponseOkCoder = Convert.ToBase64String(reponseOkCodeEncodees)
                item1.SubItems.Add(reponseOkCoder)

                item1.SubItems.Add(EnonceFait.Text)
                item1.SubItems.Add(ReponseEnonce.Text)
                item1.SubItems.Add(Observation.Text)
                item1.SubItems.Add(Temps.Text)
                item1.SubItems.Add(Point.Text)

                item1.SubItems.Add(Reste.Text)
                item1.SubItems.Add(ResteOk.Text)


                item1 = Nothing
            End If

            ' The fields are refreshed for the next attempt only after the row has been built from
            ' them.
            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' When Reponse held text, clearing it raises TextChanged, which enables BtnReponse
            ' again; the button is disabled once more at the end of this block.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""

            Nombre1.Text = ""
            Nombre2.Text = ""

            ' Sauvegarde
            Dim writer As New System.IO.StreamWriter(textfile1)

            For Each item1 As ListViewItem In ListView1.Items
                ' Columns are joined with '|', the separator the loaders split on, so a '|' typed
                ' into a plain-text column becomes an extra column on reload. Every row, including
                ' rows loaded from the file, needs at least 15 columns or SubItems(14) throws.
                writer.WriteLine(item1.Text & "|" & item1.SubItems(1).Text & "|" & item1.SubItems(2).Text & "|" & item1.SubItems(3).Text & "|" & item1.SubItems(4).Text & "|" & item1.SubItems(5).Text & "|" & item1.SubItems(6).Text & "|" & item1.SubItems(7).Text & "|" & item1.SubItems(8).Text & "|" & item1.SubItems(9).Text & "|" & item1.SubItems(10).Text & "|" & item1.SubItems(11).Text & "|" & item1.SubItems(12).Text & "|" & item1.SubItems(13).Text & "|" & item1.SubItems(14).Text)
            Next

            writer.Close()

            'BOUTON                               '
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any edit to the answer box or to any of the three angle boxes enables submission.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub
End Class
