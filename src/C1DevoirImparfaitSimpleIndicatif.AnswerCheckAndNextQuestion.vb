Imports System.Data.OleDb
Imports System
Imports System.Math
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography

Partial Public Class C1DevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grades the submitted answer for the level chosen in NiveauFait, records the attempt as a new
    ''' ListView1 row, clears the input fields and rewrites the whole list to textfile1. It reads
    ''' the ListView5 row that BtnOperation_Click stored in QuestionImparfaitSimpleIndicatif, so it
    ''' must run after that handler. If no question has been drawn yet, the SubItems reads throw. If
    ''' the level index is outside 0 to 4, no grading runs, but a row is still appended with
    ''' whatever the fields hold.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Level 0 wraps the answer with columns 1 and 3 of the question row. Each level k uses
        ' columns 1+4k and 3+4k the same way.
        If (NiveauFait.SelectedIndex = 0) Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Builds the sentence with the student's answer in place. For example, prefix "Nous ",
            ' answer "chantions" and suffix " hier." give "Nous chantions hier.".
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ' Builds the same sentence with the expected answer, so the record can show both
            ' sentences side by side.
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ' Exact string comparison against the expected answer. Reponse.Text is not changed
            ' between the two tests, so exactly one of the two blocks below runs.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Timer1 is stopped before Chrono is read, so the time taken reflects the moment
                ' the answer was submitted.
                Timer1.Stop()
                ImageTrouver.Visible = True  'reponse
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Nombre2 is made visible only when the answer is right.
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                ' Re-enabling BtnOperation and NiveauFait is what lets the user draw the next
                ' question or change level.
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                ' A correct answer takes its remark and points from row 0 of ListView4.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Text minus text relies on implicit numeric conversion. For example, a limit of
                ' "60" and a Chrono of "45" give "15". A non-numeric value in either field throws
                ' an InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            ' The wrong-answer branch mirrors the correct one but shows the failure image and
            ' text.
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
                ' A wrong answer takes its remark and points from row 1 of ListView4, while the
                ' time limit still comes from row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        ' Level 1 uses columns 5 and 7 around the answer.
        If (NiveauFait.SelectedIndex = 1) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            ' Levels 0 and 1 compare against Tampon1Ok. Levels 2 to 4 compare against ReponseOk,
            ' which was just copied from Tampon1Ok, so all levels give the same result.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True  'reponse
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
        ' Level 2 uses columns 9 and 11 around the answer.
        If (NiveauFait.SelectedIndex = 2) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True  'reponse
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

        ' Level 3 uses columns 13 and 15 around the answer.
        If (NiveauFait.SelectedIndex = 3) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True  'reponse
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

        ' Level 4 uses columns 17 and 19 around the answer.
        If (NiveauFait.SelectedIndex = 4) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True  'reponse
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

        ' Both branches add the same 15-column row. The empty-list test does not change what is
        ' stored.
        If ListView1.Items.Count = 0 Then
            ' Column order: date, user, subject, lesson, level, prompt, encrypted answer,
            ' encrypted expected answer, answer sentence, expected sentence, remark, time, points,
            ' Reste, ResteOk. The writer below depends on this order.
            Dim AjoutItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            AjoutItem.SubItems.Add(NomUtilisateur.Text)
            AjoutItem.SubItems.Add(MatiereFait.Text)
            AjoutItem.SubItems.Add(LessonFait.Text)
            AjoutItem.SubItems.Add(NiveauFait.Text)
            AjoutItem.SubItems.Add(OperationFait.Text)

            'reponse
            Dim data As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' The same 8-byte UTF-8 string serves as both the DES key and the IV.
            Dim keys As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New DESCryptoServiceProvider
            DES.Key = keys
            DES.IV = keys
            Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
            ' TransformFinalBlock pads to whole 8-byte blocks. An empty answer gives 8 bytes (12
            ' Base64 characters), a 5-byte answer also 8 bytes, and an 8-byte answer 16 bytes (24
            ' characters).
            Dim Buffer As Byte() = DESEncrypter.TransformFinalBlock(data, 0, data.Length)
            ' Besides filling the row, this leaves the encoded answer in the reponseCoder field.
            reponseCoder = Convert.ToBase64String(Buffer)
            AjoutItem.SubItems.Add(reponseCoder)
            'reponse
            Dim data1 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keys1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = keys1
            DES1.IV = keys1
            Dim DESEncrypter1 As ICryptoTransform = DES1.CreateEncryptor
            Dim Buffer1 As Byte() = DESEncrypter1.TransformFinalBlock(data1, 0, data1.Length)
            reponseOkCoder = Convert.ToBase64String(Buffer1)
            AjoutItem.SubItems.Add(reponseOkCoder)
            ' The two sentences, remark, time, points and the Reste values are stored as typed,
            ' after the two encoded columns.
            AjoutItem.SubItems.Add(EnonceFait.Text)
            AjoutItem.SubItems.Add(ReponseEnonce.Text)
            AjoutItem.SubItems.Add(Observation.Text)
            AjoutItem.SubItems.Add(Temps.Text)
            AjoutItem.SubItems.Add(Point.Text)
            AjoutItem.SubItems.Add(Reste.Text)
            AjoutItem.SubItems.Add(ResteOk.Text)
            AjoutItem = Nothing

        Else
            ' Same row layout and encoding as the branch above.
            Dim AjoutItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            AjoutItem.SubItems.Add(NomUtilisateur.Text)
            AjoutItem.SubItems.Add(MatiereFait.Text)
            AjoutItem.SubItems.Add(LessonFait.Text)
            AjoutItem.SubItems.Add(NiveauFait.Text)
            AjoutItem.SubItems.Add(OperationFait.Text)

            'reponse
            Dim data2 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim keys2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim DES2 As New DESCryptoServiceProvider
            DES2.Key = keys2
            DES2.IV = keys2
            Dim DESEncrypter2 As ICryptoTransform = DES2.CreateEncryptor
            Dim Buffer2 As Byte() = DESEncrypter2.TransformFinalBlock(data2, 0, data2.Length)
            reponseCoder = Convert.ToBase64String(Buffer2)
            AjoutItem.SubItems.Add(reponseCoder)
            'reponse
            Dim data3 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keys3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim DES3 As New DESCryptoServiceProvider
            DES3.Key = keys3
            DES3.IV = keys3
            Dim DESEncrypter3 As ICryptoTransform = DES3.CreateEncryptor
            Dim Buffer3 As Byte() = DESEncrypter3.TransformFinalBlock(data3, 0, data3.Length)
            reponseOkCoder = Convert.ToBase64String(Buffer3)
            AjoutItem.SubItems.Add(reponseOkCoder)

            AjoutItem.SubItems.Add(EnonceFait.Text)
            AjoutItem.SubItems.Add(ReponseEnonce.Text)
            AjoutItem.SubItems.Add(Observation.Text)
            AjoutItem.SubItems.Add(Temps.Text)
            AjoutItem.SubItems.Add(Point.Text)
            AjoutItem.SubItems.Add(Reste.Text)
            AjoutItem.SubItems.Add(ResteOk.Text)
            AjoutItem = Nothing
        End If

        ' The fields are reset only after the row is built. Clearing them first would record empty
        ' values. Date.Now is stored as its string form for the next record.
        DateDuJour.Text = Date.Now()
        ' The user name is reloaded from the Login field of the Identification form each time.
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

        ' This StreamWriter constructor replaces the file's contents, so every row of ListView1 is
        ' written out again on each answer.
        Dim SW As New StreamWriter(textfile1)

        For Each element As ListViewItem In ListView1.Items
            ' Writes one line per row with the 15 columns joined by "|". A reader splitting on "|"
            ' gets 15 fields as long as no field itself contains "|".
            SW.WriteLine(element.Text & "|" & element.SubItems(1).Text & "|" & element.SubItems(2).Text & "|" & element.SubItems(3).Text & "|" & element.SubItems(4).Text & "|" & element.SubItems(5).Text & "|" & element.SubItems(6).Text & "|" & element.SubItems(7).Text & "|" & element.SubItems(8).Text & "|" & element.SubItems(9).Text & "|" & element.SubItems(10).Text & "|" & element.SubItems(11).Text & "|" & element.SubItems(12).Text & "|" & element.SubItems(13).Text & "|" & element.SubItems(14).Text)
        Next

        SW.Close()

        ' Disabling the button allows a single submission per drawn question.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a random question from ListView5 for the chosen level, shows its prompt, stores the
    ''' expected answer in Tampon1Ok and starts Timer1. It also locks the level selector and the
    ''' draw button until BtnReponse_Click re-enables them. Every level block follows the same steps
    ''' and differs only in its columns and in the random number ranges.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If (NiveauFait.SelectedIndex = 0) Then
            Timer1.Start()
            ' Chrono starts at the same ListView4 row 0, column 2 value that BtnReponse_Click
            ' later subtracts Chrono from.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize reseeds Rnd from the system timer, so the draws differ between runs.
            Randomize()
            ' Rnd returns values from 0 up to but not including 1, so Operation ranges from 0 to
            ' 19 and Nombre2 from 1 to 100. Nombre1 is therefore a multiple of Nombre2, from 0 to
            ' 1900.
            Dim Operation As Integer = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = (Nombre2.Text) * Operation

            i = ListView5.Items.Count
            ' Truncating Count times Rnd gives an index from 0 to Count minus 1. With five rows
            ' and Rnd 0.83, Int(4.15) is 4. An empty ListView5 makes the lookup below throw.
            i = Int(i * (Rnd() + 0))

            ' The chosen row is kept in this field so that BtnReponse_Click grades against the
            ' same question.
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' The prompt joins column 0 with the level's three columns. For level k these are
            ' 1+4k, 2+4k and 3+4k.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(1).Text & QuestionImparfaitSimpleIndicatif.SubItems(2).Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ' The expected answer sits in column 4+4k, which is column 4 for level 0.
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(4).Text
            'afficher resultat invisible
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Hides the previous result images, texts and the masquer control so that nothing from
            ' the last question stays on screen.
            masquer.Visible = False
            ' Locking NiveauFait keeps the level fixed while a question is open, because grading
            ' reads its SelectedIndex again.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is shown only at level 1. The other levels hide it.
            Reste.Visible = False
            Chrono.Visible = True
            ' Clears the previous answers so the grading comparison starts from empty input.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Level 1 draws Nombre1 from 0 to 9999 and Nombre2 from 1 to 100, and reads columns 5 to
        ' 8.
        If (NiveauFait.SelectedIndex = 1) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Column 6 appears only in the prompt, because grading rebuilds sentences from columns
            ' 5 and 7 alone.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(5).Text & QuestionImparfaitSimpleIndicatif.SubItems(6).Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(8).Text
            'afficher resultat invisible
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
            ' Unlike the other levels, Reste stays visible here.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If


        ' Level 2 reads columns 9 to 11 for the prompt and column 12 for the answer.
        If (NiveauFait.SelectedIndex = 2) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(9).Text & QuestionImparfaitSimpleIndicatif.SubItems(10).Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(12).Text
            'afficher resultat invisible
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
        ' Level 3 reads columns 13 to 15 for the prompt and column 16 for the answer.
        If (NiveauFait.SelectedIndex = 3) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(13).Text & QuestionImparfaitSimpleIndicatif.SubItems(14).Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(16).Text
            'afficher resultat invisible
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

        ' Level 4 reads columns 17 to 19 for the prompt and column 20 for the answer, so every
        ' ListView5 row needs at least 21 columns.
        If (NiveauFait.SelectedIndex = 4) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text & QuestionImparfaitSimpleIndicatif.SubItems(17).Text & QuestionImparfaitSimpleIndicatif.SubItems(18).Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(20).Text
            'afficher resultat invisible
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
