Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 text of the learner's encrypted answer, set only in BtnReponse_Click and
    ''' written into the log row. It keeps the last value until the next submission.
    ''' </summary>
    Private reponseCoder As String
    ''' <summary>
    ''' Base64 text of the encrypted expected answer, built the same way as reponseCoder and stored
    ''' in the column right after it.
    ''' </summary>
    Private reponseOkCoder As String

    ''' <summary>
    ''' Shows the learner's own sentence: the level's text before the blank, then what was typed,
    ''' then the text after the blank.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Shows the corrected sentence, built from the same two pieces as EnonceFait but with the
    ''' expected answer in the gap, so the two boxes can be compared side by side.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the feedback text from ListView4: row 0 when the answer matches, row 1 when it does
    ''' not. It is logged with the attempt.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the score from column 1 of the same ListView4 row chosen for Observation.
    ''' </summary>
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the time taken, worked out as the time limit in ListView4 row 0 column 2 minus what
    ''' Chrono shows when the answer is checked.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only read when the log row is built; it fills the last of the 15 saved columns.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Starts a new question for the level picked in NiveauFait. Each of the five blocks draws a
    ''' random row from ListView5, shows that level's four columns, and stores the level's answer
    ''' column in Tampon1Ok. It then resets the feedback controls and locks the form until
    ''' BtnReponse_Click runs. If no level is selected (index -1) or the index is above 4, nothing
    ''' happens.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        ' Level 0 uses ListView5 columns 1 to 3 for the question and column 4 for the answer.
        ' Level k uses columns 1+4k to 3+4k and 4+4k, so level 2 reads 9, 10 and 11 and its answer
        ' from 12.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono is loaded with the time limit from ListView4 row 0 column 2. BtnReponse_Click
            ' later subtracts Chrono from this same cell to get the time taken.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Dim a As Integer
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so a is 0 to 19. Randomize on
            ' the line above reseeds from the system timer so each click draws a new sequence.
            a = Int(20 * (Rnd() + 0))
            ' Gives 1 to 100; the +1 keeps it from being 0. The Integer result is turned into text
            ' by implicit conversion.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' The text of Nombre2 is converted back to a number and multiplied by a. For example,
            ' Nombre2 = 7 and a = 3 gives 21, so Nombre1 is always a multiple of Nombre2, and 0
            ' when a is 0.
            Nombre1.Text = Nombre2.Text * a

            ' Picks a row index from 0 to Count-1, since Int truncates a value below Count.
            ' ListView5 must hold at least one row: with Count 0, i is 0 and Items(0) throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            ' The chosen row is kept in QuestionPresentSimpleIndicatif so BtnReponse_Click can
            ' rebuild the sentences from the same row. Drawing a new question replaces it.
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' Column 0 is shared by every level and comes first. It is followed by the level's
            ' three columns, the middle one being the piece that BtnReponse_Click replaces with
            ' the typed and the expected answer.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(1).Text & QuestionPresentSimpleIndicatif.SubItems(2).Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' The expected answer is parked in Tampon1Ok rather than ReponseOk. ReponseOk is
            ' cleared below and only filled when the answer is submitted.
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(4).Text


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation and NiveauFait are locked while a question is open. BtnReponse_Click
            ' picks its columns from NiveauFait.SelectedIndex, so a level change between drawing
            ' and checking would read the wrong columns.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden here and at levels 2 to 4; only level 1 shows it. It is still
            ' cleared and logged at every level.
            Reste.Visible = False
            Chrono.Visible = True

            ' Clears the previous attempt so the old expected answer is not visible while the
            ' learner types.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        ' Level 1 uses columns 5 to 7 for the question and 8 for the answer. Nombre1 here ranges 0
        ' to 9999 and no longer depends on Nombre2.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(5).Text & QuestionPresentSimpleIndicatif.SubItems(6).Text & QuestionPresentSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(8).Text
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
            ' Level 1 is the only level that makes Reste visible.
            Reste.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If
        ' Level 2: question columns 9 to 11, answer column 12. It is otherwise identical to level
        ' 1 except that Reste stays hidden.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(9).Text & QuestionPresentSimpleIndicatif.SubItems(10).Text & QuestionPresentSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(12).Text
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

        ' Level 3: question columns 13 to 15, answer column 16.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(13).Text & QuestionPresentSimpleIndicatif.SubItems(14).Text & QuestionPresentSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(16).Text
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

        ' Level 4: question columns 17 to 19, answer column 20. It is the highest index handled;
        ' the ListView5 row needs at least 21 columns.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(17).Text & QuestionPresentSimpleIndicatif.SubItems(18).Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(20).Text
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
    ''' Checks the typed answer against the level's expected answer, shows the result and its
    ''' feedback, and records the attempt. It appends one row to ListView1 and rewrites the whole
    ''' log file from ListView1. It depends on BtnOperation_Click having set
    ''' QuestionPresentSimpleIndicatif and Tampon1Ok for the same level. If no level 0 to 4 is
    ''' selected, no check is made, but a row is still added and saved.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Dim recup As ListViewItem

        ' In each level block the two Ifs test = and <> on the same strings, so exactly one of
        ' them runs. The comparison is on the whole text, so an extra space or a different accent
        ' counts as wrong.
        If NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk is filled only now, so the expected answer appears only once the learner
            ' has submitted.
            ReponseOk.Text = Tampon1Ok.Text
            ' Only the first and third question columns of the level are used, here 1 and 3. The
            ' middle column 2 is dropped and the typed text takes its place. For example, "Je " +
            ' "mange" + " une pomme." gives "Je mange une pomme.".
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' Levels 0 and 1 compare with Tampon1Ok, levels 2 to 4 with ReponseOk. Both hold the
            ' same text because of the assignment just above.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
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
                ' ListView4 row 0 holds the success feedback and score, and row 1 the failure
                ' ones. Both branches take the time limit from row 0.
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                ' The subtraction converts both texts to numbers. With a limit of 60 and Chrono
                ' showing 45, Temps becomes 15. Chrono must hold numeric text here, or the
                ' conversion throws.
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            End If
            ' The failure branch re-enables BtnOperation and NiveauFait just like the success
            ' branch, so a new question can be drawn either way.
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
                ' The failure feedback and score come from ListView4 row 1, so ListView4 must have
                ' at least two rows.
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If


        End If
        ' Level 1 rebuilds the sentences from columns 5 and 7, matching the question columns used
        ' in BtnOperation_Click.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(7).Text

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
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Level 2 uses columns 9 and 11 around the answer.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(11).Text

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
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If


        ' Level 3 uses columns 13 and 15 around the answer.
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(15).Text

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
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Level 4 uses columns 17 and 19 around the answer.
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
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
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Both branches build the same 15-column row; the only difference is the local variable
        ' name. Column order must match the writer loop below: date, user, subject, lesson, level,
        ' question, two encrypted answers, two sentences, observation, time, points, Reste,
        ' ResteOk.
        If ListView1.Items.Count = 0 Then

            ' The row's first column is whatever DateDuJour holds now, which was set after the
            ' previous submission or before this form's first answer.
            recup = ListView1.Items.Add(DateDuJour.Text)
            recup.SubItems.Add(NomUtilisateur.Text)
            recup.SubItems.Add(MatiereFait.Text)
            recup.SubItems.Add(LessonFait.Text)
            recup.SubItems.Add(NiveauFait.Text)
            recup.SubItems.Add(OperationFait.Text)

            'Response:
            Dim key As Byte()
            Dim byrepcoder As Byte()
            Dim EncryptionDESProviderrep As DESCryptoServiceProvider
            Dim byrep As Byte()
            Dim Encryptorrep As ICryptoTransform
            ' The typed answer is turned into UTF-8 bytes before encryption. Accented letters take
            ' two bytes each, which affects the padded length.
            byrep = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The eight ASCII characters give the 8-byte key that DES requires. The same bytes are
            ' also used as the IV, so a given answer always encrypts to the same Base64 text.
            key = System.Text.Encoding.UTF8.GetBytes("abcde123")
            EncryptionDESProviderrep = New DESCryptoServiceProvider()
            EncryptionDESProviderrep.Key = key
            EncryptionDESProviderrep.IV = key
            Encryptorrep = EncryptionDESProviderrep.CreateEncryptor()
            ' DESCryptoServiceProvider defaults to CBC with PKCS7 padding, so the output is the
            ' input rounded up to the next multiple of 8 bytes, with a full extra block when the
            ' input is already a multiple of 8. "mange" (5 bytes) gives 8 bytes; an empty answer
            ' also gives 8 bytes.
            byrepcoder = Encryptorrep.TransformFinalBlock(byrep, 0, byrep.Length)
            ' Base64 gives 12 characters for 8 bytes and 24 for 16, so the stored column has no
            ' binary data and no | character.
            reponseCoder = Convert.ToBase64String(byrepcoder)
            recup.SubItems.Add(reponseCoder)

            'Responseok:
            Dim keyOk As Byte()
            Dim byrepOkcoder As Byte()
            Dim EncryptionDESProviderrepOk As DESCryptoServiceProvider

            Dim byrepOk As Byte()
            Dim EncryptorrepOk As ICryptoTransform
            ' The expected answer goes through the same key, IV and padding. Reading either column
            ' back needs a DES decryptor built with those same bytes.
            byrepOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            keyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")
            EncryptionDESProviderrepOk = New DESCryptoServiceProvider()
            EncryptionDESProviderrepOk.Key = keyOk
            EncryptionDESProviderrepOk.IV = keyOk
            EncryptorrepOk = EncryptionDESProviderrepOk.CreateEncryptor()
            byrepOkcoder = EncryptorrepOk.TransformFinalBlock(byrepOk, 0, byrepOk.Length)
            reponseOkCoder = Convert.ToBase64String(byrepOkcoder)
            recup.SubItems.Add(reponseOkCoder)

            ' The sentences and feedback are stored as plain text after the two encrypted columns.
            recup.SubItems.Add(EnonceFait.Text)
            recup.SubItems.Add(ReponseEnonce.Text)
            recup.SubItems.Add(Observation.Text)
            recup.SubItems.Add(Temps.Text)
            recup.SubItems.Add(Point.Text)
            recup.SubItems.Add(Reste.Text)
            recup.SubItems.Add(ResteOk.Text)
            ' Clearing the local reference does not remove the row; ListView1 still holds it.
            recup = Nothing

        Else
            ' Same row layout as the first-row branch above. Keep the two in step if a column is
            ' added.
            Dim recup2 As ListViewItem
            recup2 = ListView1.Items.Add(DateDuJour.Text)
            recup2.SubItems.Add(NomUtilisateur.Text)
            recup2.SubItems.Add(MatiereFait.Text)
            recup2.SubItems.Add(LessonFait.Text)
            recup2.SubItems.Add(NiveauFait.Text)
            recup2.SubItems.Add(OperationFait.Text)

            'Response:
            Dim key As Byte()
            Dim byrepcoder As Byte()
            Dim EncryptionDESProviderrep As DESCryptoServiceProvider
            Dim byrep As Byte()
            Dim Encryptorrep As ICryptoTransform
            byrep = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            key = System.Text.Encoding.UTF8.GetBytes("abcde123")
            EncryptionDESProviderrep = New DESCryptoServiceProvider()
            EncryptionDESProviderrep.Key = key
            EncryptionDESProviderrep.IV = key
            Encryptorrep = EncryptionDESProviderrep.CreateEncryptor()
            byrepcoder = Encryptorrep.TransformFinalBlock(byrep, 0, byrep.Length)
            reponseCoder = Convert.ToBase64String(byrepcoder)
            recup2.SubItems.Add(reponseCoder)


            'Responseok:
            Dim keyOk As Byte()
            Dim byrepOkcoder As Byte()
            Dim EncryptionDESProviderrepOk As DESCryptoServiceProvider
            Dim byrepOk As Byte()
            Dim EncryptorrepOk As ICryptoTransform
            byrepOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            keyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")
            EncryptionDESProviderrepOk = New DESCryptoServiceProvider()
            EncryptionDESProviderrepOk.Key = keyOk
            EncryptionDESProviderrepOk.IV = keyOk
            EncryptorrepOk = EncryptionDESProviderrepOk.CreateEncryptor()
            byrepOkcoder = EncryptorrepOk.TransformFinalBlock(byrepOk, 0, byrepOk.Length)
            reponseOkCoder = Convert.ToBase64String(byrepOkcoder)
            recup2.SubItems.Add(reponseOkCoder)

            recup2.SubItems.Add(EnonceFait.Text)
            recup2.SubItems.Add(ReponseEnonce.Text)
            recup2.SubItems.Add(Observation.Text)
            recup2.SubItems.Add(Temps.Text)
            recup2.SubItems.Add(Point.Text)
            recup2.SubItems.Add(Reste.Text)
            recup2.SubItems.Add(ResteOk.Text)
            recup2 = Nothing
        End If

        ' Stamps the date for the next attempt's row, converted to text with the current culture's
        ' format.
        DateDuJour.Text = Date.Now

        ' Reloads the user name from the login form so the next row is attributed to whoever is
        ' currently logged in.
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

        ' The StreamWriter constructor that takes a path overwrites the file. The whole of
        ' ListView1 is written out each time, not just the new row.
        Dim sw As New StreamWriter(textfile1)
        For Each L As ListViewItem In ListView1.Items
            ' Writes L.Text and SubItems 1 to 14, the 15 columns added above, joined by |. A |
            ' typed into any text field would add extra fields to that line when it is split back.
            sw.WriteLine(L.Text & "|" & L.SubItems(1).Text & "|" & L.SubItems(2).Text & "|" & L.SubItems(3).Text & "|" & L.SubItems(4).Text & "|" & L.SubItems(5).Text & "|" & L.SubItems(6).Text & "|" & L.SubItems(7).Text & "|" & L.SubItems(8).Text & "|" & L.SubItems(9).Text & "|" & L.SubItems(10).Text & "|" & L.SubItems(11).Text & "|" & L.SubItems(12).Text & "|" & L.SubItems(13).Text & "|" & L.SubItems(14).Text)
        Next
        ' Closing flushes the buffered lines; before this the file may be incomplete.
        sw.Close()
        ' Disabled after logging so the same question cannot be submitted again and add a
        ' duplicate row.
        BtnReponse.Enabled = False
    End Sub
End Class
