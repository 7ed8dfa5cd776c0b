Partial Public Class PrimaryDevoirLettreMot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a question for the chosen level. It starts the countdown from ListView4 row 0 column
    ''' 2, picks a random row of ListView5 and copies that level's prompt and expected answer out of
    ''' it. It then resets the display and locks the level list until the answer is graded.
    ''' BtnReponse_Click later reads the same stored row, so this handler must run before any answer
    ''' is checked.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        'niveau1
        If NiveauFait.SelectedIndex = 0 Then

            ' The % suffix declares nombre3 as an Integer.
            Dim nombre3%

            ' Starting the timer before setting Chrono causes no problem: ticks run on the UI
            ' thread and cannot fire until this handler returns.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Rnd returns a value in [0, 1), so nombre3 is 0 to 19 and Nombre2 is 1 to 100.
            ' Nombre1 is their product through implicit text-number conversion, e.g. 10 * 43 =
            ' 430. nombre3 is then overwritten at the ListView8 line, so the multiplier is not
            ' kept.
            nombre3 = Int((20 * Rnd()) + 0)
            Nombre2.Text = Int((100 * Rnd()) + 0) + 1
            Nombre1.Text = Nombre2.Text * nombre3

            ' i starts from the full count, while the others start from Count - 1. Int(i * Rnd())
            ' therefore covers every row 0 to Count - 1 of ListView5 (4 rows and Rnd 0.9 give
            ' Int(3.6) = 3), whereas the other results range from 0 to Count - 2. An empty
            ' ListView5 gives i = 0, and Items(0) then throws.
            i = ListView5.Items.Count()
            y = ListView6.Items.Count() - 1
            z = ListView7.Items.Count() - 1
            nombre3 = ListView8.Items.Count() - 1
            x = ListView9.Items.Count() - 1
            p = ListView10.Items.Count() - 1
            m = ListView11.Items.Count() - 1
            n = ListView12.Items.Count() - 1
            o = ListView13.Items.Count() - 1
            q = ListView14.Items.Count() - 1
            r = ListView15.Items.Count() - 1
            u = ListView16.Items.Count() - 1
            d = ListView17.Items.Count() - 1

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            nombre3 = Int((nombre3 * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)
            d = Int((d * Rnd()) + 0)

            ' Level 0 uses column 0 as the displayed prompt and column 1 as the expected answer.
            ' BtnReponse_Click takes the sentence start from column 2.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' The answer box is opened while both buttons and the level list are locked, so the
            ' level cannot change during a running question.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            ' Clearing the answer last leaves the box empty for the new question.
            Reponse.Text = ""
        End If

        'niveau2
        If NiveauFait.SelectedIndex = 1 Then
            ' Same sequence as level 0. Here Nombre1 is an independent draw from 0 to 9999 instead
            ' of a product, and k takes the place nombre3 had.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            Nombre1.Text = Int((10000 * Rnd()) + 0)
            Nombre2.Text = Int((100 * Rnd()) + 0) + 1

            i = ListView5.Items.Count()
            y = ListView6.Items.Count() - 1
            z = ListView7.Items.Count() - 1
            k = ListView8.Items.Count() - 1
            x = ListView9.Items.Count() - 1
            p = ListView10.Items.Count() - 1
            m = ListView11.Items.Count() - 1
            n = ListView12.Items.Count() - 1
            o = ListView13.Items.Count() - 1
            q = ListView14.Items.Count() - 1
            r = ListView15.Items.Count() - 1
            u = ListView16.Items.Count() - 1

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)

            QuestionLettreMot = ListView5.Items(i)
            ' Level 1 uses column 3 as the prompt and column 4 as the answer. BtnReponse_Click
            ' reads column 5 as the sentence start.
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only level 1 shows and enables Reste; levels 0 and 2 hide it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        'niveau3
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            Nombre1.Text = Int((10000 * Rnd()) + 0)
            Nombre2.Text = Int((100 * Rnd()) + 0) + 1

            i = ListView5.Items.Count()
            y = ListView6.Items.Count() - 1
            z = ListView7.Items.Count() - 1
            k = ListView8.Items.Count() - 1
            x = ListView9.Items.Count() - 1
            p = ListView10.Items.Count() - 1
            m = ListView11.Items.Count() - 1
            n = ListView12.Items.Count() - 1
            o = ListView13.Items.Count() - 1
            q = ListView14.Items.Count() - 1
            r = ListView15.Items.Count() - 1
            u = ListView16.Items.Count() - 1

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)

            QuestionLettreMot = ListView5.Items(i)
            ' Column 7 is placed before column 6 in the prompt; with strings, + concatenates. The
            ' expected answer is column 8, and column 9 is the sentence start used when grading.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text + QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    'Button Reponse
    '-----------------------------------------------------------------------------------------------------------------

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'niveau1
        If NiveauFait.SelectedIndex = 0 Then
            ' Copies the expected answer into view before comparing. Both sentences put the same
            ' column-2 start in front of the typed answer and the correct answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text & ReponseOk.Text

            ' Exact text comparison: any difference in spacing or accents counts as wrong. Both
            ' branches stop the timer and unlock BtnOperation and the level list.
            If Reponse.Text = Tampon1Ok.Text Then
                'arrete le chrono
                Timer1.Stop()

                'affiche les images/texte trouver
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
                ' A correct answer takes its observation and points from ListView4 row 0; a wrong
                ' one uses row 1.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Time used is the start value minus what is left on the countdown, e.g. 60 - 45 =
                ' 15.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            ' Disabling the box does not change its text, so exactly one of the two tests above
            ' matches.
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

        'niveau2
        If NiveauFait.SelectedIndex = 1 Then
            ' Level 1 takes its sentence start from column 5 of the stored question row.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(5).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text & ReponseOk.Text

            ' Grading for this level is the same as level 0 apart from the sentence column.
            If (Reponse.Text = Tampon1Ok.Text) Then
                Timer1.Stop()

                'affiche les images/texte trouver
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

        'niveau3
        If NiveauFait.SelectedIndex = 2 Then
            ' Level 2 takes its sentence start from column 9.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text & ReponseOk.Text

            ' ReponseOk was just set from Tampon1Ok, so comparing with it gives the same result as
            ' the other levels.
            If (Reponse.Text = ReponseOk.Text) Then
                'arrete le chrono
                Timer1.Stop()

                'affiche les images/texte trouver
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

        ' A row is appended after grading at every level, in the same 15-column order the file
        ' writer expects. Both branches add identical columns.
        Dim OperationAdd As ListViewItem
        Dim OperationAdd2 As ListViewItem

        If ListView1.Items.Count = 0 Then
            OperationAdd = ListView1.Items.Add(DateDuJour.Text)
            OperationAdd.SubItems.Add(NomUtilisateur.Text)
            OperationAdd.SubItems.Add(MatiereFait.Text)
            OperationAdd.SubItems.Add(LessonFait.Text)
            OperationAdd.SubItems.Add(NiveauFait.Text)
            OperationAdd.SubItems.Add(OperationFait.Text)

            ' Both answers are DES-encrypted with the literal's UTF-8 bytes as Key and IV, then
            ' stored as Base64. The literal must stay 8 bytes long for DES to accept it.
            Dim reponseBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim clef() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            des.Key = clef
            des.IV = clef
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
            Dim reponseDES As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
            reponseCoder = Convert.ToBase64String(reponseDES)
            OperationAdd.SubItems.Add(reponseCoder)

            ' The expected answer uses its own provider with the same key and IV, so a correct
            ' answer produces two identical Base64 columns.
            Dim reponseOkBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim clef3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des3 As New System.Security.Cryptography.DESCryptoServiceProvider
            des3.Key = clef3
            des3.IV = clef3
            Dim encryptor3 As System.Security.Cryptography.ICryptoTransform = des3.CreateEncryptor()
            Dim reponseOkDES As Byte() = encryptor3.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
            reponseOkCoder = Convert.ToBase64String(reponseOkDES)
            OperationAdd.SubItems.Add(reponseOkCoder)

            OperationAdd.SubItems.Add(EnonceFait.Text)
            OperationAdd.SubItems.Add(ReponseEnonce.Text)
            OperationAdd.SubItems.Add(Observation.Text)
            OperationAdd.SubItems.Add(Temps.Text)
            OperationAdd.SubItems.Add(Point.Text)
            OperationAdd.SubItems.Add(Reste.Text)
            OperationAdd.SubItems.Add(ResteOk.Text)

            ' Only the local reference is dropped; the item stays in ListView1.
            OperationAdd = Nothing
        Else
            OperationAdd2 = ListView1.Items.Add(DateDuJour.Text)
            OperationAdd2.SubItems.Add(NomUtilisateur.Text)
            OperationAdd2.SubItems.Add(MatiereFait.Text)
            OperationAdd2.SubItems.Add(LessonFait.Text)
            OperationAdd2.SubItems.Add(NiveauFait.Text)
            OperationAdd2.SubItems.Add(OperationFait.Text)

            Dim reponseBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim clef() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            des.Key = clef
            des.IV = clef
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
            Dim reponseDES As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
            reponseCoder = Convert.ToBase64String(reponseDES)
            OperationAdd2.SubItems.Add(reponseCoder)

            Dim reponseOkBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim clef3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des3 As New System.Security.Cryptography.DESCryptoServiceProvider
            des3.Key = clef3
            des3.IV = clef3
            Dim encryptor3 As System.Security.Cryptography.ICryptoTransform = des3.CreateEncryptor()
            Dim reponseOkDES As Byte() = encryptor3.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
            reponseOkCoder = Convert.ToBase64String(reponseOkDES)
            OperationAdd2.SubItems.Add(reponseOkCoder)

            OperationAdd2.SubItems.Add(EnonceFait.Text)
            OperationAdd2.SubItems.Add(ReponseEnonce.Text)
            OperationAdd2.SubItems.Add(Observation.Text)
            OperationAdd2.SubItems.Add(Temps.Text)
            OperationAdd2.SubItems.Add(Point.Text)
            OperationAdd2.SubItems.Add(Reste.Text)
            OperationAdd2.SubItems.Add(ResteOk.Text)

            OperationAdd2 = Nothing
        End If

        ' Stamps the date and user for the next row.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        'ici nous allons ajouter à un fichier texte
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        ' Reste is cleared but ResteOk is not, so the previous ResteOk value is written into the
        ' next row.
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opens textfile1 in overwrite mode and writes the whole ListView1 history, one
        ' pipe-separated line of 15 fields per item. Every item must have 14 subitems or the index
        ' access throws.
        Dim ssw As New System.IO.StreamWriter(textfile1)

        For Each ssl As ListViewItem In ListView1.Items
            ssw.WriteLine(ssl.Text & "|" & ssl.SubItems(1).Text & "|" & ssl.SubItems(2).Text & "|" _
                        & ssl.SubItems(3).Text & "|" & ssl.SubItems(4).Text & "|" & ssl.SubItems(5).Text _
                        & "|" & ssl.SubItems(6).Text & "|" & ssl.SubItems(7).Text & "|" & ssl.SubItems(8).Text _
                        & "|" & ssl.SubItems(9).Text & "|" & ssl.SubItems(10).Text & "|" & ssl.SubItems(11).Text _
                        & "|" & ssl.SubItems(12).Text & "|" & ssl.SubItems(13).Text & "|" & ssl.SubItems(14).Text)
        Next

        ssw.Close()
        ' Disabled after saving so the same attempt cannot be recorded twice; BtnOperation,
        ' enabled during grading, stays active.
        BtnReponse.Enabled = False
    End Sub


End Class
