Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Partial Public Class PrimaryDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grades a fill-in-the-blank verb answer and draws the next question for the five verb groups
    ''' listed in NiveauFait. BtnOperation_Click picks a random row of ListView5, builds the prompt
    ''' from that group's columns and keeps the expected answer in Tampon1Ok. BtnReponse_Click then
    ''' rebuilds the sentence around both answers, shows the outcome, takes feedback, points and
    ''' elapsed time from ListView4, appends a 15-column row to ListView1 and rewrites textfile1
    ''' from that list. The two handlers share the question row in QuestionFuturSimpleIndicatif and
    ''' Tampon1Ok, so grading relies on a question having been drawn first. reponseCoder and
    ''' reponseOkCoder keep the last Base64 strings written to the log.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' EnonceFait receives the sentence completed with the pupil's answer and ReponseEnonce the
    ''' same sentence completed with the expected answer; both are logged as columns 8 and 9.
    ''' </summary>
    Friend WithEvents EnonceFait As RichTextBox
    Friend WithEvents ReponseEnonce As TextBox
    ''' <summary>
    ''' Observation and Point are filled from ListView4 and Temps from the countdown; they become
    ''' columns 10 to 12 of the log row.
    ''' </summary>
    Friend WithEvents Observation As TextBox
    Friend WithEvents Point As TextBox
    Friend WithEvents Temps As TextBox
    ''' <summary>
    ''' ResteOk is logged as the last column, right after Reste.
    ''' </summary>
    Friend WithEvents ResteOk As TextBox

    ''' <summary>
    ''' Grades the current answer for the selected group, freezes the countdown, shows the right or
    ''' wrong feedback and then logs and saves the attempt. If no group is selected (SelectedIndex
    ''' is -1), none of the five blocks runs but a row is still appended and saved.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        ' The sentence is rebuilt from the two columns around the blank: group k uses columns 4k+1
        ' and 4k+3, so group 0 uses 1 and 3 and group 3 uses 13 and 15. Column 2 is the part shown
        ' in the prompt, and it is replaced here by the answer.
        If NiveauFait.SelectedIndex = 0 Then
            ' Tampon1Ok was filled with column 4k+4 when the question was drawn; copying it lets
            ' ReponseOk be shown and logged.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            ' The whole text is compared with no trimming, so an extra space makes the answer
            ' wrong.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping the timer freezes Chrono, so the elapsed time computed below matches
                ' the moment of grading.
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
                ' Row 0 of ListView4 supplies the feedback and points for a right answer and row 1
                ' those for a wrong one, so OptionResultat.txt needs at least two rows with two
                ' fields each.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' The elapsed time is the starting value minus what Chrono shows now: a start of
                ' 60 with Chrono at 45 gives Temps = 15. Both outcomes measure from row 0, and
                ' CDbl throws if either text is not a number in the current culture.
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
            ' This test is the exact complement of the one above, so exactly one outcome block
            ' runs for the selected group.
            If Not (Reponse.Text = Tampon1Ok.Text) Then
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
        End If
        ' Group 1 builds its sentence from columns 5 and 7 around the answer.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
            If Not (Reponse.Text = Tampon1Ok.Text) Then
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
        End If
        ' Group 2 builds its sentence from columns 9 and 11 around the answer.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            ' ReponseOk was set to Tampon1Ok just above, so this test gives the same result as the
            ' Tampon1Ok comparison used for groups 0 and 1.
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
            If Not (Reponse.Text = ReponseOk.Text) Then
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
        End If
        ' Group 3 builds its sentence from columns 13 and 15 around the answer.
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
            If Not (Reponse.Text = ReponseOk.Text) Then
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
        End If
        ' Group 4 builds its sentence from columns 17 and 19 around the answer.
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
            If Not (Reponse.Text = ReponseOk.Text) Then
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
                Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            End If
        End If
        ' Both branches add the same row, so whether ListView1 was empty does not change what is
        ' logged.
        If ListView1.Items.Count = 0 Then
            ' The new row holds, in order, the date, user, subject, lesson, group text and prompt
            ' in columns 0 to 5, then the two encoded answers, the two sentences, the feedback,
            ' time, points, Reste and ResteOk in columns 6 to 14.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                ' The answer is encoded as UTF-8 before encryption, so accented letters take two
                ' bytes each.
                Dim reponseOctets As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The UTF-8 bytes of this string serve as both the DES key and the IV. DES needs 8
                ' bytes for each, so a string of another byte length makes these assignments
                ' throw.
                Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider()
                des.Key = cle
                des.IV = cle
                Dim crypteur As ICryptoTransform = des.CreateEncryptor()
                ' With the provider's default CBC mode and PKCS7 padding, the output is the input
                ' rounded up to the next multiple of 8 bytes. A 5-byte answer gives 8 bytes, an
                ' 8-byte answer gives 16, and an empty answer still gives 8.
                Dim reponseCryptee As Byte() = crypteur.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
                ' Base64 turns 8 bytes into 12 characters and 16 bytes into 24, and it never
                ' contains the "|" used as the field separator.
                reponseCoder = Convert.ToBase64String(reponseCryptee)
                .SubItems.Add(reponseCoder)
                ' The expected answer is encrypted with the same key and IV, so identical texts
                ' give identical Base64 strings and columns 6 and 7 are equal exactly when the
                ' answer was right.
                Dim reponseOkOctets As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desOk As New DESCryptoServiceProvider()
                desOk.Key = cleOk
                desOk.IV = cleOk
                Dim crypteurOk As ICryptoTransform = desOk.CreateEncryptor()
                Dim reponseOkCryptee As Byte() = crypteurOk.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCryptee)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            ' Same row layout and encryption as the branch above.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim reponseOctets As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider()
                des.Key = cle
                des.IV = cle
                Dim crypteur As ICryptoTransform = des.CreateEncryptor()
                Dim reponseCryptee As Byte() = crypteur.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
                reponseCoder = Convert.ToBase64String(reponseCryptee)
                .SubItems.Add(reponseCoder)
                Dim reponseOkOctets As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desOk As New DESCryptoServiceProvider()
                desOk.Key = cleOk
                desOk.IV = cleOk
                Dim crypteurOk As ICryptoTransform = desOk.CreateEncryptor()
                Dim reponseOkCryptee As Byte() = crypteurOk.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCryptee)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        End If
        ' The form is reset for the next attempt before saving: a fresh timestamp and the current
        ' login are set, and the question and answer fields are cleared.
        DateDuJour.Text = CStr(DateTime.Now)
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
        ' StreamWriter opened this way overwrites textfile1, so the file ends up holding every row
        ' of ListView1, including any rows loaded at start-up, not just this attempt.
        Dim writer As New StreamWriter(textfile1)
        For Each ligne As ListViewItem In ListView1.Items
            ' Fields are joined with "|", the separator that Fill_TreeView splits on. Any row with
            ' fewer than 15 columns makes SubItems throw here, and a field containing "|" reloads
            ' as extra columns.
            writer.WriteLine(ligne.Text & "|" & ligne.SubItems(1).Text & "|" & ligne.SubItems(2).Text & "|" & ligne.SubItems(3).Text & "|" & ligne.SubItems(4).Text & "|" & ligne.SubItems(5).Text & "|" & ligne.SubItems(6).Text & "|" & ligne.SubItems(7).Text & "|" & ligne.SubItems(8).Text & "|" & ligne.SubItems(9).Text & "|" & ligne.SubItems(10).Text & "|" & ligne.SubItems(11).Text & "|" & ligne.SubItems(12).Text & "|" & ligne.SubItems(13).Text & "|" & ligne.SubItems(14).Text)
        Next
        ' Closing flushes the buffered lines to disk; if an exception is thrown in the loop, this
        ' line is not reached.
        writer.Close()
        ' Disabling the button stops the same attempt from being logged twice. BtnOperation,
        ' enabled in the outcome blocks, leads to the next question.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a new question for the group already selected, following the same steps as
    ''' Niveau_SelectedIndexChanged but with explicit CInt and CStr conversions. If no group is
    ''' selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        ' Used only by group 0 to make Nombre1 a multiple of Nombre2.
        Dim multiplicateur As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' A Windows Forms timer ticks on the UI thread, so no tick can run before Chrono is
            ' reset on the next line.
            Timer1.Start()
            ' The countdown restarts from the third field of row 0 of ListView4 for each question.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Reseeding from the system timer makes the numbers and the chosen row differ between
            ' clicks.
            Randomize()
            ' Rnd is in [0,1), so multiplicateur is 0 to 19; Rnd = 0.63 gives Int(12.6) = 12.
            multiplicateur = CInt(Int(20 * (Rnd() + 0)))
            ' Nombre2 is 1 to 100; Rnd = 0.064 gives Int(6.4) + 1 = 7, and with the multiplier of
            ' 12 above, Nombre1 becomes 84.
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            Nombre1.Text = CStr(CDbl(Nombre2.Text) * multiplicateur)
            ' The index is Int(Count × Rnd), so it falls in 0 to Count−1: with 10 rows, Rnd = 0.95
            ' gives 9. An empty ListView5 gives 0 and the indexer throws.
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' The prompt joins the shared column 0 with columns 1 to 3 of this group, and the
            ' answer in column 4 stays hidden in Tampon1Ok until grading.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(1).Text & QuestionFuturSimpleIndicatif.SubItems(2).Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both the button and the group list are locked while a question is open, so neither
            ' the question nor the countdown can be replaced before the answer is graded.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Group 0 hides Reste and only group 1 shows it, matching Niveau_SelectedIndexChanged.
            Reste.Visible = False
            Chrono.Visible = True
            ' Clearing ReponseOk and Reponse removes the previous attempt's answers before the
            ' pupil types the new one.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        ' From group 1 onward, Nombre1 is an independent 0 to 9999 rather than a multiple of
        ' Nombre2.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = CStr(Int(10000 * (Rnd() + 0)))
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Group 1 reads prompt columns 5 to 7 and takes its answer from column 8.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(5).Text & QuestionFuturSimpleIndicatif.SubItems(6).Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(8).Text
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
            ' Group 1 is the only group that makes Reste visible.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        ' Group 2 reads prompt columns 9 to 11 and takes its answer from column 12.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = CStr(Int(10000 * (Rnd() + 0)))
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(9).Text & QuestionFuturSimpleIndicatif.SubItems(10).Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(12).Text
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
        ' Group 3 reads prompt columns 13 to 15 and takes its answer from column 16.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = CStr(Int(10000 * (Rnd() + 0)))
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(13).Text & QuestionFuturSimpleIndicatif.SubItems(14).Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(16).Text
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
        ' Group 4 reads prompt columns 17 to 19 and takes its answer from column 20, so a question
        ' row needs at least 21 fields.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = CStr(Int(10000 * (Rnd() + 0)))
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(17).Text & QuestionFuturSimpleIndicatif.SubItems(18).Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(20).Text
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
