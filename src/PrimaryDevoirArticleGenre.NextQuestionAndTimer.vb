Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirArticleGenre
    Inherits System.Windows.Forms.Form

    'définition de routine

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Only the branch for the chosen level runs, since SelectedIndex cannot change while this
        ' handler executes. Each branch reads its own three columns of one ListView6 row: 10, 11
        ' and 12 for level 0; 0, 1 and 2 for level 1; 5, 6 and 7 for level 2.
        If NiveauFait.SelectedIndex = 0 Then

            ' The timer starts before the question row is chosen. A Windows Forms timer raises
            ' Tick on the UI thread, so no tick can run, and none can read QuestionArticleGenre,
            ' until this handler has returned.
            Timer1.Start()

            ' Row 0, column 2 of ListView4 holds the time allowance. Chrono counts it down, and
            ' Timer1_Tick later subtracts what is left from this same cell to get the time taken.
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

            Dim a As Integer
            Randomize()
            ' Rnd returns a value in [0, 1), so a is 0 to 19 and Nombre2 below is 1 to 100.
            ' Nombre1 is their product, a whole multiple of Nombre2: Nombre2 7 and a 3 give
            ' Nombre1 21.
            a = Int(20 * (Rnd() + 0))

            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre2.Text is converted back to a number for the multiplication, so this line
            ' needs Nombre2 to have just been filled with digits.
            Nombre1.Text = Nombre2.Text * a

            i = ListView5.Items.Count - 1
            ' y takes the full item count because the scaling below floors count × Rnd(), which
            ' stays below count. With 5 rows, Rnd 0.99 gives Int(4.95) = 4, the last row. An empty
            ' ListView6 leaves y at 0, and the lookup below then throws
            ' ArgumentOutOfRangeException.
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            ' The local a is reused here as the ListView8 bound, so the multiplier drawn above is
            ' gone after this line.
            a = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            ' Each bound is scaled by a fresh Rnd() and floored, giving an index from 0 up to one
            ' below the bound.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' The chosen row is kept in a field because Timer1_Tick reads its columns again when
            ' time runs out, to build the statement texts.
            QuestionArticleGenre = ListView6.Items.Item(y)
            ' Columns 10 and 11 together make the level-0 prompt. Column 11 is also appended to
            ' both statements on timeout.
            OperationFait.Text = QuestionArticleGenre.SubItems.Item(10).Text + QuestionArticleGenre.SubItems.Item(11).Text & ""

            ' Tampon1Ok holds the expected answer for the round. It is copied into ReponseOk only
            ' when the round ends, so ReponseOk stays blank while the pupil answers.
            Tampon1Ok.Text = QuestionArticleGenre.SubItems.Item(12).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation and NiveauFait stay disabled for the whole round. Timer1_Tick branches
            ' on NiveauFait.SelectedIndex, so changing the level mid-round would make it read
            ' another level's columns. BtnReponse stays off until Reponse_TextChanged sees typing.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False

            Reste.Visible = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

            Randomize()
            ' At this level Nombre1 is drawn on its own, 0 to 9999, so it need not be a multiple
            ' of Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            ' At this level k, not a local, holds the ListView8 bound.
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionArticleGenre = ListView6.Items.Item(y)
            ' Level 1 builds its prompt from columns 0 and 1 and takes its expected answer from
            ' column 2 of the chosen row.
            OperationFait.Text = QuestionArticleGenre.SubItems.Item(0).Text + QuestionArticleGenre.SubItems.Item(1).Text & ""

            Tampon1Ok.Text = QuestionArticleGenre.SubItems.Item(2).Text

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
            ' Only level 1 shows Reste. Its text is still logged as column 13 at every level.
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

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionArticleGenre = ListView6.Items.Item(y)
            ' Level 2 builds its prompt from columns 5 and 6, and column 7 below is its expected
            ' answer.
            OperationFait.Text = QuestionArticleGenre.SubItems.Item(5).Text + QuestionArticleGenre.SubItems.Item(6).Text & ""

            Tampon1Ok.Text = QuestionArticleGenre.SubItems.Item(7).Text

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

    ''' <summary>
    ''' Runs once per timer interval while a round is open and subtracts 1 from the countdown.
    ''' Chrono.Text is converted to a number and the result is written back as text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1

        ' Reaching zero closes the round as missed, whatever Reponse holds. The expected answer is
        ' revealed, the failure marks are applied, a row is logged and the log is saved.
        If Chrono.Text = 0 Then

            Timer1.Stop()

            If NiveauFait.SelectedIndex = 0 Then

                ' Level 0 statements put the answer first and then append column 11 after a space.
                ' An answer A and column text T give "A T".
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text & " " & QuestionArticleGenre.SubItems.Item(11).Text
                ReponseEnonce.Text = ReponseOk.Text & " " & QuestionArticleGenre.SubItems.Item(11).Text

            End If

            If NiveauFait.SelectedIndex = 1 Then

                ReponseOk.Text = Tampon1Ok.Text
                ' Level 1 statements are columns 3, 1 and 4 followed directly by the answer, with
                ' no space. EnonceFait carries the pupil's answer and ReponseEnonce the expected
                ' one.
                EnonceFait.Text = QuestionArticleGenre.SubItems.Item(3).Text + QuestionArticleGenre.SubItems.Item(1).Text + QuestionArticleGenre.SubItems.Item(4).Text _
                    & "" & Reponse.Text
                ReponseEnonce.Text = QuestionArticleGenre.SubItems.Item(3).Text + QuestionArticleGenre.SubItems.Item(1).Text + QuestionArticleGenre.SubItems.Item(4).Text _
                    & "" & ReponseOk.Text

            End If

            If NiveauFait.SelectedIndex = 2 Then

                ReponseOk.Text = Tampon1Ok.Text
                ' Level 2 builds the statements the same way from columns 8, 6 and 9.
                EnonceFait.Text = QuestionArticleGenre.SubItems.Item(8).Text + QuestionArticleGenre.SubItems.Item(6).Text + QuestionArticleGenre.SubItems.Item(9).Text _
                    & "" & Reponse.Text
                ReponseEnonce.Text = QuestionArticleGenre.SubItems.Item(8).Text + QuestionArticleGenre.SubItems.Item(6).Text + QuestionArticleGenre.SubItems.Item(9).Text _
                    & "" & ReponseOk.Text

            End If

            ImageRater.Visible = True
            ' On timeout TempsFini is shown instead of TexteRater, next to the failure image.
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 supplies the observation and points recorded for a timed-out
            ' round.
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            ' Elapsed time is the allowance minus what remains. Chrono is 0 here, so Temps equals
            ' the full allowance: 60 − 0 = 60.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text

            ' Each outcome adds one row of fifteen cells in the order the writer below expects.
            ' The order is date, user, subject, lesson, level, prompt, encoded answer, encoded
            ' expected answer, pupil statement, expected statement, observation, time, points,
            ' Reste and ResteOk.
            If ListView1.Items.Count = 0 Then

                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ' modif du 16/06/2013 : aspect "gestion des failles IS27001" : cryptage de la réponseOk 
                    ' -------------------------------------------------------------

                    ' sauvegarde de la réponse de l'utilisateur:

                    Dim donneeAEncoderReponse As Byte() = UnicodeEncoding.UTF8.GetBytes(Reponse.Text)
                    ' Key and IV are built from the same 8 UTF-8 bytes, the length DES needs. With
                    ' the provider's default CBC mode and PKCS7 padding, equal answers always give
                    ' equal Base64 text. Reading columns 6 and 7 back needs this exact key, IV and
                    ' mode.
                    Dim encodingKeyReponse As Byte() = UnicodeEncoding.UTF8.GetBytes("abcde123")

                    Dim desCryptoServiceProviderReponse As DESCryptoServiceProvider = New DESCryptoServiceProvider
                    desCryptoServiceProviderReponse.Key = encodingKeyReponse
                    desCryptoServiceProviderReponse.IV = encodingKeyReponse

                    Dim cryptoTransform As ICryptoTransform
                    cryptoTransform = desCryptoServiceProviderReponse.CreateEncryptor()

                    ' TransformFinalBlock pads to the next multiple of 8 bytes. A 2-byte answer
                    ' becomes 8 bytes and 12 Base64 characters, and an empty answer still yields
                    ' one full padded block.
                    Dim donneeCodeReponse As Byte() = cryptoTransform.TransformFinalBlock(donneeAEncoderReponse, 0, donneeAEncoderReponse.Length)
                    ' The field keeps the last encoded answer after the row is built.
                    Me.reponseCoder = System.Convert.ToBase64String(donneeCodeReponse)

                    .SubItems.Add(Me.reponseCoder)

                    ' sauvegarde de la réponse que devrait faire l'utilisateur:

                    Dim donneeAEncoderReponseOk As Byte() = UnicodeEncoding.UTF8.GetBytes(ReponseOk.Text)
                    ' The expected answer goes through the same key, IV and mode, so columns 6 and
                    ' 7 decode with one setting.
                    Dim encodingKeyReponseOk As Byte() = UnicodeEncoding.UTF8.GetBytes("abcde123")

                    Dim desCryptoServiceProviderReponseOk As DESCryptoServiceProvider = New DESCryptoServiceProvider
                    desCryptoServiceProviderReponseOk.Key = encodingKeyReponseOk
                    desCryptoServiceProviderReponseOk.IV = encodingKeyReponseOk

                    Dim cryptoTransformReponseOk As ICryptoTransform
                    cryptoTransformReponseOk = desCryptoServiceProviderReponseOk.CreateEncryptor()

                    Dim donneeCodeReponseOk As Byte() = cryptoTransformReponseOk.TransformFinalBlock(donneeAEncoderReponseOk, 0, donneeAEncoderReponseOk.Length)
                    Me.reponseOkCoder = System.Convert.ToBase64String(donneeCodeReponseOk)

                    .SubItems.Add(Me.reponseOkCoder)

                    ' --------------------------------------------------------------------

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)  'correction mineure constatée le 16/06/2013
                    .SubItems.Add(ResteOk.Text)  'correction mineure constatée le 16/06/2013

                End With

            Else

                ' This branch builds the same fifteen cells as the one above, so any change to the
                ' row layout must be made in both branches and in the writer below.
                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ' modif du 16/06/2013 : aspect "gestion des failles IS27001" : cryptage de la réponseOk 
                    ' -------------------------------------------------------------

                    ' sauvegarde de la réponse de l'utilisateur:

                    Dim donneeAEncoderReponse As Byte() = UnicodeEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim encodingKeyReponse As Byte() = UnicodeEncoding.UTF8.GetBytes("abcde123")

                    Dim desCryptoServiceProviderReponse As DESCryptoServiceProvider = New DESCryptoServiceProvider
                    desCryptoServiceProviderReponse.Key = encodingKeyReponse
                    desCryptoServiceProviderReponse.IV = encodingKeyReponse

                    Dim cryptoTransform As ICryptoTransform
                    cryptoTransform = desCryptoServiceProviderReponse.CreateEncryptor()

                    Dim donneeCodeReponse As Byte() = cryptoTransform.TransformFinalBlock(donneeAEncoderReponse, 0, donneeAEncoderReponse.Length)
                    Me.reponseCoder = System.Convert.ToBase64String(donneeCodeReponse)

                    .SubItems.Add(Me.reponseCoder)

                    ' sauvegarde de la réponse que devrait faire l'utilisateur:

                    Dim donneeAEncoderReponseOk As Byte() = UnicodeEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim encodingKeyReponseOk As Byte() = UnicodeEncoding.UTF8.GetBytes("abcde123")

                    Dim desCryptoServiceProviderReponseOk As DESCryptoServiceProvider = New DESCryptoServiceProvider
                    desCryptoServiceProviderReponseOk.Key = encodingKeyReponseOk
                    desCryptoServiceProviderReponseOk.IV = encodingKeyReponseOk

                    Dim cryptoTransformReponseOk As ICryptoTransform
                    cryptoTransformReponseOk = desCryptoServiceProviderReponseOk.CreateEncryptor()

                    Dim donneeCodeReponseOk As Byte() = cryptoTransformReponseOk.TransformFinalBlock(donneeAEncoderReponseOk, 0, donneeAEncoderReponseOk.Length)
                    Me.reponseOkCoder = System.Convert.ToBase64String(donneeCodeReponseOk)

                    .SubItems.Add(Me.reponseOkCoder)

                    ' --------------------------------------------------------------------

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)  'correction mineure constatée le 16/06/2013
                    .SubItems.Add(ResteOk.Text)  'correction mineure constatée le 16/06/2013


                End With
            End If

            ' DateDuJour is stamped here, so the next logged row carries the time this round
            ' ended, not the time the next round is answered.
            DateDuJour.Text = Date.Now
            ' The user name is refreshed from the login box on the Identification form's default
            ' instance.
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
            ' The StreamWriter constructor with a path overwrites the file, so the whole ListView1
            ' history is rewritten every round. Each row becomes one line, with its fifteen cells
            ' joined by '|' and no escaping. Each row must have at least fifteen cells, or the
            ' SubItems lookup throws.
            Dim objWriter As New System.IO.StreamWriter(textfile1)

            For Each LI As ListViewItem In ListView1.Items
                objWriter.WriteLine(LI.Text & "|" & LI.SubItems.Item(1).Text & "|" & LI.SubItems.Item(2).Text & "|" & LI.SubItems.Item(3).Text _
                                    & "|" & LI.SubItems.Item(4).Text & "|" & LI.SubItems.Item(5).Text & "|" & LI.SubItems.Item(6).Text _
                                    & "|" & LI.SubItems.Item(7).Text & "|" & LI.SubItems.Item(8).Text & "|" & LI.SubItems.Item(9).Text _
                                    & "|" & LI.SubItems.Item(10).Text & "|" & LI.SubItems.Item(11).Text & "|" & LI.SubItems.Item(12).Text _
                                    & "|" & LI.SubItems.Item(13).Text & "|" & LI.SubItems.Item(14).Text)
            Next
            ' Close flushes the buffered lines. The file was truncated when opened, so it holds
            ' none of the history until this runs.
            objWriter.Close()

            ' This comes after Reponse is cleared. Clearing it raises TextChanged, which turns
            ' BtnReponse back on, so disabling the button earlier would be undone.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, including clearing it, enables the submit button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
