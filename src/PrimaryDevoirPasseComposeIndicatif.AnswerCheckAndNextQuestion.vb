Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 text of the encrypted student answer from the latest grading; it is
    ''' overwritten each time BtnReponse_Click logs a row and is written into column 6 of that row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Holds the Base64 text of the encrypted expected answer from the latest grading; it goes into
    ''' column 7 of the logged row.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Receives the question sentence rebuilt with the student's own answer in place of the missing
    ''' words; it is logged in column 8 and then cleared.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Receives the same sentence rebuilt with the expected answer; it is logged in column 9 and
    ''' then cleared.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from column 0 of ListView4: row 0 after a right answer, row 1 after a wrong one.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from column 1 of ListView4, using the same row choice as Observation, and logged in
    ''' column 12.
    ''' </summary>
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled with the time-limit cell of ListView4 row 0 minus the current Chrono text, in both
    ''' outcomes.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Logged as the last column of each row. This handler never sets or clears it, so it keeps
    ''' whatever value it had before.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the answer against the question that BtnOperation_Click picked, so that click must
    ''' come first. It then appends one 15-column row to ListView1 and rewrites the whole history
    ''' file. Each level N from 0 to 4 uses the same ListView5 layout: the sentence text sits in
    ''' columns 1+4N and 3+4N around the blank. With level 2, for example, the sentence is column 9
    ''' + answer + column 11.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' VOIR SI REPONSE OK
        ' VOIR QUEL SYPE EXERCICE FAIT

        If (NiveauFait.SelectedIndex = 0) Then
            ' Copies the expected answer set by BtnOperation_Click, so that both the rebuilt
            ' sentence and the encrypted log use it.
            ReponseOk.Text = Tampon1Ok.Text
            ' Splices the typed answer between the text before and after the blank; column 2 (the
            ' blank itself) is not used here.
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(1).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(3).Text


            ' The = test and the <> test on the same two strings exclude each other, so exactly
            ' one outcome branch runs. Any difference, such as an extra trailing space, counts as
            ' wrong.
            If Reponse.Text = Tampon1Ok.Text Then

                ' Stops the countdown so Chrono keeps the value that the Temps subtraction below
                ' reads.
                Timer1.Stop()

                ' MONTRER REPONSE OK
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ' MONTRER LA DEUXIEME REPONSE
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ' cacher nouveau
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False



                ' Locks the answer box so the graded text cannot change before it is logged and
                ' cleared further down.
                Reponse.Enabled = False


                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True


                ' Together with re-enabling BtnOperation, this lets the user change level and draw
                ' a new question only once the current one is graded.
                NiveauFait.Enabled = True

                ' ListView4 row 0 holds the feedback and points for a correct answer; row 1, used
                ' in the wrong-answer branch, holds those for a mistake.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both cells are text, and the subtraction converts them to numbers implicitly.
                ' For example, a limit cell of "60" and a Chrono of "45" give Temps = 15.
                ' Non-numeric text in either cell makes the conversion throw.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            ' The wrong-answer branch differs from the right one only in the images shown and in
            ' reading ListView4 row 1.
            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE RATER
                ImageRater.Visible = True
                TexteRater.Visible = True

                ' FAIRE DISPARAITRE REPONSE OK
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True

                ' RENDRE LE CHOIX DU NIVEAU
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                ' Row 1 of ListView4 gives the failure message and score.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                ' The time limit still comes from row 0, as in the success branch.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If
        End If

        ' Level 1 uses columns 5 and 7 around the blank; BtnOperation_Click took its expected
        ' answer from column 8.
        If (NiveauFait.SelectedIndex = 1) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(5).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(7).Text


            ' Tampon1Ok and ReponseOk hold the same text at this point, so testing either one
            ' gives the same result.
            If Reponse.Text = Tampon1Ok.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE OK
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False


                Reponse.Enabled = False


                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True


                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            ' Wrong-answer branch for level 1, with the same steps as level 0's.
            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE RATER
                ImageRater.Visible = True
                TexteRater.Visible = True


                ' FAIRE DISPARAITRE REPONSE OK
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True

                ' RENDRE LE CHOIX DU NIVEAU
                NiveauFait.Enabled = True
                Reponse.Enabled = False


                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        ' Level 2 uses sentence columns 9 and 11, and its answer came from column 12.
        If (NiveauFait.SelectedIndex = 2) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(9).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(11).Text


            ' ReponseOk was just set from Tampon1Ok, so this test matches the Tampon1Ok test used
            ' in levels 0 and 1.
            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE OK
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False


                Reponse.Enabled = False


                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True


                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            ' Wrong-answer branch for level 2.
            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE RATER
                ImageRater.Visible = True
                TexteRater.Visible = True


                ' FAIRE DISPARAITRE REPONSE OK
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True

                ' RENDRE LE CHOIX DU NIVEAU
                NiveauFait.Enabled = True
                Reponse.Enabled = False


                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        ' Level 3 uses sentence columns 13 and 15, and its answer came from column 16.
        If (NiveauFait.SelectedIndex = 3) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(13).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(15).Text


            ' Correct-answer branch for level 3, with the same UI and ListView4 row 0 handling as
            ' the other levels.
            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE OK
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False


                Reponse.Enabled = False


                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True


                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            ' Wrong-answer branch for level 3.
            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE RATER
                ImageRater.Visible = True
                TexteRater.Visible = True


                ' FAIRE DISPARAITRE REPONSE OK
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True

                ' RENDRE LE CHOIX DU NIVEAU
                NiveauFait.Enabled = True
                Reponse.Enabled = False


                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        ' Level 4 uses sentence columns 17 and 19, and its answer came from column 20. Any other
        ' SelectedIndex, including -1 for no selection, skips grading but still logs a row below.
        If (NiveauFait.SelectedIndex = 4) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(17).Text + Reponse.Text + QuestionPasseComposeIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPasseComposeIndicatif.SubItems(19).Text


            ' Correct-answer branch for level 4.
            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE OK
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False


                Reponse.Enabled = False


                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True


                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            ' Wrong-answer branch for level 4.
            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()

                ' MONTRER REPONSE RATER
                ImageRater.Visible = True
                TexteRater.Visible = True


                ' FAIRE DISPARAITRE REPONSE OK
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' BLOQUER LA REPONSE
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' RENDRE DU TEMPS POUR UN NOUVEAU PROBLEME
                BtnOperation.Enabled = True

                ' RENDRE LE CHOIX DU NIVEAU
                NiveauFait.Enabled = True
                Reponse.Enabled = False


                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        ' Both arms append the same row layout. Column order matters because the file writer below
        ' reads SubItems 1 to 14 by position: date, user, subject, lesson, level, operation,
        ' encrypted answer, encrypted expected answer, two sentences, observation, time, points,
        ' Reste, ResteOk.
        If ListView1.Items.Count = 0 Then
            ' Items.Add returns the new item, whose Text becomes column 0; each SubItems.Add
            ' appends the next column.
            Dim ajouter = ListView1.Items.Add(DateDuJour.Text)

            ajouter.SubItems.Add(NomUtilisateur.Text)
            ajouter.SubItems.Add(MatiereFait.Text)
            ajouter.SubItems.Add(LessonFait.Text)
            ajouter.SubItems.Add(NiveauFait.Text)
            ajouter.SubItems.Add(OperationFait.Text)

            ' DEBUT ESSAI DESCODER/ENCODER REPONSE
            ' DATA1
            Dim texteAChiffrerData() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The key string must encode to exactly 8 bytes, the DES key and block size; otherwise
            ' setting Key or IV throws.
            Dim cleDeChiffrementData() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            ' Default DES settings are CBC mode with PKCS7 padding, so the output length is the
            ' input length rounded up to the next multiple of 8. A 6-byte answer gives 8 bytes,
            ' and an 8-byte answer gives 16.
            Dim init As New DESCryptoServiceProvider
            init.Key = cleDeChiffrementData
            ' The IV gets the same bytes as the key, so equal answers always encrypt to equal
            ' Base64 text.
            init.IV = cleDeChiffrementData
            Dim objcrypt As ICryptoTransform = init.CreateEncryptor()

            ' TransformFinalBlock encrypts and pads the whole answer in one call. An empty answer
            ' still yields one 8-byte padding block.
            Dim dataChiffree() As Byte = objcrypt.TransformFinalBlock(texteAChiffrerData, 0, texteAChiffrerData.Length)
            ' Base64 of 8 bytes is 12 characters and of 16 bytes is 24. Its alphabet has no "|",
            ' so these columns cannot break the pipe-delimited file line.
            reponseCoder = Convert.ToBase64String(dataChiffree)

            ' Column 6: the student's answer in encrypted form.
            ajouter.SubItems.Add(reponseCoder)
            ' FIN ESSAI DESCODER/ENCODER REPONSE

            ' DEBUT ESSAI DESCODER/ENCODER REPONSE
            ' DATA1
            Dim texteAChiffrerData2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' Encrypts the expected answer the same way, for column 7.
            Dim cleDeChiffrementData2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim init2 As New DESCryptoServiceProvider
            init2.Key = cleDeChiffrementData2
            init2.IV = cleDeChiffrementData2
            Dim objcrypt2 As ICryptoTransform = init2.CreateEncryptor()

            Dim dataChiffree2() As Byte = objcrypt2.TransformFinalBlock(texteAChiffrerData2, 0, texteAChiffrerData2.Length)
            ' Same length rule: an expected answer of 10 UTF-8 bytes pads to 16 bytes, giving 24
            ' Base64 characters.
            reponseOkCoder = Convert.ToBase64String(dataChiffree2)

            ajouter.SubItems.Add(reponseOkCoder)
            ' FIN ESSAI DESCODER/ENCODER REPONSE

            ajouter.SubItems.Add(EnonceFait.Text)
            ' Column 9 holds the sentence with the correct answer, next to column 8 with the
            ' student's version.
            ajouter.SubItems.Add(ReponseEnonce.Text)
            ajouter.SubItems.Add(Observation.Text)
            ajouter.SubItems.Add(Temps.Text)
            ajouter.SubItems.Add(Point.Text)
            ' Column 13 is the remainder box, which is visible only at level 1.
            ajouter.SubItems.Add(Reste.Text)
            ajouter.SubItems.Add(ResteOk.Text)
        Else
            ' Same row build as the first-row case, with its own set of locals.
            Dim ajouter = ListView1.Items.Add(DateDuJour.Text)


            ajouter.SubItems.Add(NomUtilisateur.Text)
            ajouter.SubItems.Add(MatiereFait.Text)
            ajouter.SubItems.Add(LessonFait.Text)
            ajouter.SubItems.Add(NiveauFait.Text)
            ajouter.SubItems.Add(OperationFait.Text)


            ' DEBUT ESSAI DESCODER/ENCODER REPONSE
            ' DATA1
            Dim texteAChiffrerData3() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' Same 8-byte key requirement as above.
            Dim cleDeChiffrementData3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim init3 As New DESCryptoServiceProvider
            init3.Key = cleDeChiffrementData3
            init3.IV = cleDeChiffrementData3
            Dim objcrypt3 As ICryptoTransform = init3.CreateEncryptor()

            ' Same padding rule: the ciphertext is always a non-empty multiple of 8 bytes.
            Dim dataChiffree3() As Byte = objcrypt3.TransformFinalBlock(texteAChiffrerData3, 0, texteAChiffrerData3.Length)
            reponseCoder = Convert.ToBase64String(dataChiffree3)

            ' Column 6 again, so every row has the same layout whichever arm ran.
            ajouter.SubItems.Add(reponseCoder)
            ' FIN ESSAI DESCODER/ENCODER REPONSE

            ' DEBUT ESSAI DESCODER/ENCODER REPONSE
            ' DATA1
            Dim texteAChiffrerData4() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleDeChiffrementData4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim init4 As New DESCryptoServiceProvider
            init4.Key = cleDeChiffrementData4
            init4.IV = cleDeChiffrementData4
            Dim objcrypt4 As ICryptoTransform = init4.CreateEncryptor()

            ' Encrypts the expected answer for column 7.
            Dim dataChiffree4() As Byte = objcrypt4.TransformFinalBlock(texteAChiffrerData4, 0, texteAChiffrerData4.Length)
            reponseOkCoder = Convert.ToBase64String(dataChiffree4)

            ' Column 7: the expected answer in encrypted form.
            ajouter.SubItems.Add(reponseOkCoder)
            ' FIN ESSAI DESCODER/ENCODER REPONSE

            ajouter.SubItems.Add(EnonceFait.Text)
            ajouter.SubItems.Add(ReponseEnonce.Text)
            ajouter.SubItems.Add(Observation.Text)
            ajouter.SubItems.Add(Temps.Text)
            ajouter.SubItems.Add(Point.Text)
            ajouter.SubItems.Add(Reste.Text)
            ' Column 14 completes the 15 columns that the file writer expects.
            ajouter.SubItems.Add(ResteOk.Text)
        End If

        ' Stamps the date and time for the next row; the assignment converts the DateTime to text
        ' using the current culture.
        DateDuJour.Text = DateTime.Now
        ' Refreshes the user name from the login form so the next row records the current login.
        NomUtilisateur.Text = Identification.Login.Text
        ' Clears the question display and answer fields after they have been logged. MatiereFait,
        ' LessonFait, NiveauFait and ResteOk are left as they are.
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

        ' StreamWriter with a path creates or overwrites the file, so the full ListView1 history
        ' is rewritten on every answer, not appended.
        Dim file1 As New StreamWriter(textfile1)
        For Each element As ListViewItem In ListView1.Items
            ' Each line is 15 fields joined by "|", read from SubItems by index. A row with fewer
            ' than 15 columns would throw here.
            file1.WriteLine(element.Text + "|" + element.SubItems(1).Text + "|" + element.SubItems(2).Text + "|" + element.SubItems(3).Text + "|" + element.SubItems(4).Text + "|" + element.SubItems(5).Text + "|" _
                            + element.SubItems(6).Text + "|" + element.SubItems(7).Text + "|" + element.SubItems(8).Text + "|" + element.SubItems(9).Text + "|" + element.SubItems(10).Text + "|" + element.SubItems(11).Text + "|" + element.SubItems(12).Text + "|" + element.SubItems(13).Text + "|" + element.SubItems(14).Text)
        Next

        ' Close flushes the buffered lines; until it runs the file may be empty or incomplete.
        file1.Close()

        ' Blocks a second grading of the same question; BtnOperation_Click also leaves this button
        ' disabled.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a random question for the selected level and prepares the UI and timer for answering.
    ''' It stores the chosen ListView5 row in QuestionPasseComposeIndicatif and the expected answer
    ''' in Tampon1Ok, which BtnReponse_Click later reads. If no level is selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Each level block differs only in the ListView5 columns it reads (1+4N to 3+4N for the
        ' sentence, 4+4N for the answer) and in whether Reste is shown.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono starts at the time limit from ListView4 row 0, column 2, which the grading
            ' step later subtracts from.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Rnd returns a value in [0, 1), so this gives an integer from 0 to 19. For example,
            ' Rnd = 0.5 gives 10.
            Dim Nombre1aGenerer = CInt(Int(20 * (Rnd() + 0)))
            ' Gives 1 to 100. For example, Rnd = 0.3 gives 30 + 1 = 31.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Makes Nombre1 a multiple of Nombre2, such as 31 × 10 = 310; the text is converted to
            ' a number and the product back to text.
            Nombre1.Text = Nombre2.Text * Nombre1aGenerer
            i = ListView5.Items.Count ' Obtention du nombre d'items de la listview
            ' Int(count × Rnd) gives a row index from 0 to count − 1. With 5 rows and Rnd = 0.99
            ' the index is 4. An empty ListView5 gives index 0, which has no item.
            i = CInt(Int(i * (Rnd() + 0))) ' Nombre aléatoire = i
            ' Keeps a reference to the row so grading can read the same question's columns later.
            QuestionPasseComposeIndicatif = ListView5.Items(i) ' Affichage LIGNE ALEATOIRE de ListView5
            ' Column 0 is shown first at every level, followed by the three columns of this level
            ' (1, 2 and 3 for level 0).
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text + QuestionPasseComposeIndicatif.SubItems(1).Text + QuestionPasseComposeIndicatif.SubItems(2).Text + QuestionPasseComposeIndicatif.SubItems(3).Text
            ' Column 4 is the level-0 answer, kept in Tampon1Ok until grading copies it into
            ' ReponseOk.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(4).Text ' Affichage REPONSE OK
            ' Nettoyer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Hides the masquer control for the whole answering phase.
            masquer.Visible = False
            ' Both buttons start disabled, so another question cannot be drawn until the current
            ' one is graded.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            ' MONTRER SEULEMENT QU'UN SEUL NOMBRE ET reste
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' The remainder box stays hidden at level 0; only level 1 shows it.
            Reste.Visible = False
            Chrono.Visible = True
            ' nettoyer
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ' Level 1 draws Nombre1 from 0 to 9999 instead of as a multiple of Nombre2.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Int(10000 × Rnd) gives 0 to 9999. For example, Rnd = 0.12345 gives 1234.
            Nombre1.Text = Int(10000 * (Rnd() + 0))

            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count ' Obtention du nombre d'items de la listview
            i = CInt(Int(i * (Rnd() + 0))) ' Nombre aléatoire = i
            QuestionPasseComposeIndicatif = ListView5.Items(i) ' Affichage LIGNE ALEATOIRE de ListView5
            ' Level 1 reads sentence columns 5, 6 and 7 after column 0.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text + QuestionPasseComposeIndicatif.SubItems(5).Text + QuestionPasseComposeIndicatif.SubItems(6).Text + QuestionPasseComposeIndicatif.SubItems(7).Text
            ' Column 8 holds the level-1 answer.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(8).Text ' Affichage REPONSE OK
            ' Nettoyer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' MONTRER SEULEMENT QU'UN SEUL NOMBRE ET reste
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' This is the only level that makes the remainder box visible.
            Reste.Visible = True
            ' nettoyer
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ' Level 2 follows the same steps, reading columns 9 to 12.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count ' Obtention du nombre d'items de la listview
            i = CInt(Int(i * (Rnd() + 0))) ' Nombre aléatoire = i
            QuestionPasseComposeIndicatif = ListView5.Items(i) ' Affichage LIGNE ALEATOIRE de ListView5
            ' Sentence columns 9, 10 and 11 for level 2.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text + QuestionPasseComposeIndicatif.SubItems(9).Text + QuestionPasseComposeIndicatif.SubItems(10).Text + QuestionPasseComposeIndicatif.SubItems(11).Text
            ' Column 12 holds the level-2 answer.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(12).Text ' Affichage REPONSE OK
            ' Nettoyer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' MONTRER SEULEMENT QU'UN SEUL NOMBRE ET reste
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' nettoyer
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ' Level 3 reads columns 13 to 16.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count ' Obtention du nombre d'items de la listview
            i = CInt(Int(i * (Rnd() + 0))) ' Nombre aléatoire = i
            QuestionPasseComposeIndicatif = ListView5.Items(i) ' Affichage LIGNE ALEATOIRE de ListView5
            ' Sentence columns 13, 14 and 15 for level 3; column 16 follows as the answer.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text + QuestionPasseComposeIndicatif.SubItems(13).Text + QuestionPasseComposeIndicatif.SubItems(14).Text + QuestionPasseComposeIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(16).Text ' Affichage REPONSE OK
            ' Nettoyer

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' MONTRER SEULEMENT QU'UN SEUL NOMBRE ET reste
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' nettoyer
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ' Level 4 reads columns 17 to 20, so every ListView5 row needs at least 21 columns when
        ' this level is chosen.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count ' Obtention du nombre d'items de la listview
            i = CInt(Int(i * (Rnd() + 0))) ' Nombre aléatoire = i
            QuestionPasseComposeIndicatif = ListView5.Items(i) ' Affichage LIGNE ALEATOIRE de ListView5
            ' Sentence columns 17, 18 and 19 for level 4.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text + QuestionPasseComposeIndicatif.SubItems(17).Text + QuestionPasseComposeIndicatif.SubItems(18).Text + QuestionPasseComposeIndicatif.SubItems(19).Text
            ' Column 20 holds the level-4 answer, the last column read from a question row.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(20).Text ' Affichage REPONSE OK
            ' Nettoyer

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' MONTRER SEULEMENT QU'UN SEUL NOMBRE ET reste
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' nettoyer
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

    End Sub

End Class
