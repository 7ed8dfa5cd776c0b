Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These hold the Base64 DES ciphertext of the typed answer and of the expected answer for the
    ''' most recently recorded question. Both are overwritten on every click of BtnReponse.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    ''' <summary>
    ''' EnonceFait and ReponseEnonce hold the completed sentences, while Observation, Point and
    ''' Temps hold the result shown and saved. ResteOk is copied into the saved row as it stands.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the typed answer for the selected level, shows success or failure, appends a
    ''' 15-column row to ListView1, clears the inputs and rewrites textfile1 with the whole list. It
    ''' reads the question row and the expected answer (in Tampon1Ok) that BtnOperation_Click chose
    ''' for the same level, so that method must run first.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Level n reads the text around the blank from SubItems(4n+1) and SubItems(4n+3) of the
        ' current question; level 0 uses 1 and 3. ReponseOk is filled first so that both sentences
        ' and the comparison use the expected answer.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(1).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(3).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(1).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(3).Text
            ' The comparison is exact with no trimming, so an extra space makes the answer wrong.
            ' The = and <> tests are complementary, so exactly one of the two blocks runs.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Nombre2 is revealed only after a correct answer at level 0.
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                ' Row 0 of ListView4 holds the observation and points for a correct answer, and
                ' row 1 holds them for a wrong one. Column 2 of row 0 is the allotted time, so
                ' Temps is the time used: 60 allotted with 42 left in Chrono gives 18. Chrono.Text
                ' is converted implicitly, so it must be numeric.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If
            ' On a wrong answer the timer stops the same way and the miss image and text show.
            ' BtnOperation and the level list are enabled so a new question can be drawn.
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If
        End If
        ' Level 1 uses SubItems 5 and 7 around the blank.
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If
        End If
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(9).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems.Item(11).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems.Item(9).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems.Item(11).Text
            ' From level 2 on, the test is against ReponseOk, which was just set from Tampon1Ok,
            ' so the outcome matches the level 0 and 1 tests.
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If
        End If
        ' Level 3 uses SubItems 13 and 15 around the blank.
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If
        End If
        ' Level 4 uses SubItems 17 and 19, the highest columns read for a sentence.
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If
        End If
        ' pour sauvegarder dans un fichier texte

        If Me.ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            'remplissage de la ligne
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            'SubStrings pour reponse

            Dim clearData As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim pass As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New DESCryptoServiceProvider()
            DES.Key = pass
            DES.IV = pass
            Dim encrypt As ICryptoTransform = DES.CreateEncryptor()
            Dim final As Byte() = encrypt.TransformFinalBlock(clearData, 0, clearData.Length)
            reponseCoder = Convert.ToBase64String(final)
            item.SubItems.Add(reponseCoder)

            'SubStrings pour reponse
            Dim clearData2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim pass2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES2 As New DESCryptoServiceProvider()
            DES2.Key = pass2
            DES2.IV = pass2
            Dim encrypt2 As ICryptoTransform = DES2.CreateEncryptor()
            Dim final2 As Byte() = encrypt2.TransformFinalBlock(clearData2, 0, clearData2.Length)
            reponseOkCoder = Convert.ToBase64String(final2)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)

            item.SubItems.Add(ReponseEnonce.Text)

            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reste is saved as it stood when grading ran; it is cleared just below.
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
            'le listview n'est pas vide, il y a des données
        Else
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            'SubStrings pour reponse
            Dim clearData As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim pass As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New DESCryptoServiceProvider()
            DES.Key = pass
            DES.IV = pass
            Dim encrypt As ICryptoTransform = DES.CreateEncryptor()
            Dim final As Byte() = encrypt.TransformFinalBlock(clearData, 0, clearData.Length)
            reponseCoder = Convert.ToBase64String(final)
            item.SubItems.Add(reponseCoder)

            'SubStrings pour reponse
            Dim clearData2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim pass2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES2 As New DESCryptoServiceProvider()
            DES2.Key = pass2
            DES2.IV = pass2
            Dim encrypt2 As ICryptoTransform = DES2.CreateEncryptor()
            Dim final2 As Byte() = encrypt2.TransformFinalBlock(clearData2, 0, clearData2.Length)
            reponseOkCoder = Convert.ToBase64String(final2)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)

            item.SubItems.Add(ReponseEnonce.Text)

            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        End If
        ' Reset for the next question: the date column takes the current time, the user name is
        ' re-read from the Identification form's Login box, and the inputs are emptied. ResteOk is
        ' not cleared.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = My.Forms.Identification.Login.Text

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

        ' The writer is opened without append, so each save rewrites textfile1 with every row of
        ' ListView1 and the file mirrors the list.
        Dim SW As New StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            ' Fields are joined with '|' in column order. A row with fewer than 15 subitems would
            ' throw here.
            SW.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        ' Close flushes the lines to disk.
        SW.Close()

        ' The button is disabled last, after the fields are cleared, so the recorded answer cannot
        ' be submitted again. BtnOperation, enabled during grading, draws the next question.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts a question for the selected level: it sets the countdown, draws two random numbers
    ''' and a random row of ListView5, copies out the prompt and expected answer, and switches the
    ''' controls to answering mode. With no level selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex() = 0 Then
            ' The countdown starts from the allotted time in ListView4 row 0, column 2. The timer
            ' cannot tick between these two lines because its ticks are handled on the same UI
            ' thread.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so each question draws a fresh sequence.
            Randomize()
            ' Rnd returns a value in [0, 1), so nombreR runs from 0 to 19 and Nombre2 from 1 to
            ' 100. Nombre1 is their product, always a multiple of Nombre2. For example, Rnd 0.37
            ' gives nombreR 7, a next Rnd of 0.415 gives Nombre2 42, and Nombre1 becomes 294.
            Dim nombreR As Integer = Int(20 * (Rnd() + 0))

            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = CDbl(Nombre2.Text) * nombreR

            ' Int(count * Rnd) yields an index from 0 to count-1; for example, 0.73 with 12 rows
            ' picks row 8. An empty ListView5 gives index 0, and Items(0) then throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level n builds the prompt from column 0 and columns 4n+1, 4n+2 and 4n+3, and takes
            ' the expected answer from column 4n+4; level 0 uses 1 to 3 and 4. Column 4n+2 appears
            ' in the prompt only, because BtnReponse_Click fills the blank between 4n+1 and 4n+3.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems.Item(0).Text + QuestionPasseSimpleIndicatif.SubItems.Item(1).Text + QuestionPasseSimpleIndicatif.SubItems.Item(2).Text + QuestionPasseSimpleIndicatif.SubItems.Item(3).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems.Item(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' The level list stays locked while the question is open, so BtnReponse_Click reads
            ' the same SelectedIndex, and so the same columns, used here. BtnReponse starts
            ' disabled for each new question.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden at level 0; level 1 is the only level that shows it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If
        If NiveauFait.SelectedIndex() = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Levels 1 to 4 draw Nombre1 from 0 to 9999 independently of Nombre2, which still runs
            ' from 1 to 100.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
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
        If NiveauFait.SelectedIndex() = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 2 builds the prompt from columns 0, 9, 10 and 11 and takes the answer from
            ' column 12.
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
        If NiveauFait.SelectedIndex() = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 3 builds the prompt from columns 0, 13, 14 and 15 and takes the answer from
            ' column 16.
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
        If NiveauFait.SelectedIndex() = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 4 builds the prompt from columns 0, 17, 18 and 19 and takes the answer from
            ' column 20, so each question row needs at least 21 subitems for this level.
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
End Class
