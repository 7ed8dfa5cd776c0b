Imports System.Text
Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grades the current question when the answer button is pressed. It first fills the statement
    ''' and correct-answer fields for the selected level, then shows the found or missed images with
    ''' that level's points and time, appends one 15-column record to ListView1, resets the
    ''' per-question fields, and finally rewrites textfile1 with every record in ListView1.
    ''' Questions come from the row BtnOperation_Click stored in QuestionImparfaitSimpleIndicatif,
    ''' and the expected answer comes from Tampon1Ok, which that method filled.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Each level n (0 to 4) uses its own group of question columns: 4n+1 and 4n+3 are the text
        ' before and after the verb, and 4n+4 is the expected answer. For example, level 2 uses
        ' columns 9 and 11. If SelectedIndex is -1, none of the five blocks runs, but the record
        ' further down is still appended with whatever the fields already hold.
        If NiveauFait.SelectedIndex = 0 Then
            ' Copying the expected answer into ReponseOk makes it visible and lets the record
            ' store it. The two statement lines build the sentence twice: once with the student's
            ' answer between columns 1 and 3, and once with the expected answer in that place.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ' The match is exact, ordinal and case-sensitive on the whole text, so an extra space
            ' or a different capital counts as a miss.
            If Reponse.Text = Tampon1Ok.Text Then
                ' The timer is stopped before Temps is computed so Chrono no longer changes.
                ' Without this, Timer1_Tick could reach zero afterwards and record the question a
                ' second time.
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

                ' Row 0 of ListView4 holds the observation and points given for a correct answer.
                ' Its third column is the allotted time that Chrono was loaded with.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' The strings are converted to numbers implicitly. Time used is the allotted count
                ' minus what is left on Chrono; for example, 60 allotted and 42 remaining gives
                ' 18.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            ' This is the exact complement of the test above, so exactly one of the two branches
            ' runs for a given answer.
            If Not Reponse.Text = Tampon1Ok.Text Then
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

                ' Row 1 of ListView4 holds the observation and points for a wrong answer. The time
                ' still comes from row 0, because Chrono started from that value.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Level 1 uses the statement columns 5 and 7; BtnOperation_Click took its expected answer
        ' from column 8.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(7).Text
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
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Not Reponse.Text = Tampon1Ok.Text Then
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

        ' From level 2 on, the test compares against ReponseOk rather than Tampon1Ok. Because
        ' ReponseOk was copied from Tampon1Ok on the line just before, both give the same result.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            ' Levels 2, 3 and 4 read statement columns 9/11, 13/15 and 17/19 respectively;
            ' everything else in their handling matches levels 0 and 1.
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
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Not Reponse.Text = ReponseOk.Text Then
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

        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(15).Text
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
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Not Reponse.Text = ReponseOk.Text Then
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
        ' Level 4 is the last group; its expected answer sits in column 20, the highest column
        ' read from a question row.
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionImparfaitSimpleIndicatif.SubItems(19).Text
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
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Not Reponse.Text = ReponseOk.Text Then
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
        ' The record's column order is: date, user, subject, lesson, level, operation, encrypted
        ' answer, encrypted expected answer, student sentence, correct sentence, observation,
        ' time, points, Reste, ResteOk. The file writer below reads items 0 to 14 in this same
        ' order, so any new column must be added in both places.
        Dim item As ListViewItem
        ' Both branches build the same record; whether the list is empty only decides which branch
        ' adds it.
        If ListView1.Items.Count = 0 Then
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            ' The student's answer is turned into UTF-8 bytes and encrypted with DES. The same key
            ' string is used for both Key and IV, and the result is stored as Base64 so it fits in
            ' a text column and in the pipe-separated file.
            Dim tabReponse() As Byte
            Dim cle1() As Byte
            tabReponse = Encoding.UTF8.GetBytes(Reponse.Text)
            cle1 = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider
            des1.Key = cle1
            des1.IV = cle1
            Dim desencrypt1 As ICryptoTransform
            desencrypt1 = des1.CreateEncryptor
            Dim tabCoder1() As Byte

            ' TransformFinalBlock pads the input to whole 8-byte blocks. A 5-byte answer becomes 8
            ' bytes, which is 12 Base64 characters; a 9-byte answer becomes 16 bytes, which is 24
            ' characters. An empty answer still yields one full padding block.
            tabCoder1 = desencrypt1.TransformFinalBlock(tabReponse, 0, tabReponse.Length)
            ' reponseCoder is a field, so after this click it still holds the last encrypted
            ' answer.
            reponseCoder = Convert.ToBase64String(tabCoder1)
            item.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted the same way, so the file keeps the student's
            ' answer and the expected answer in matching encoded form.
            Dim tabReponseOk() As Byte
            Dim cle2() As Byte
            tabReponseOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
            cle2 = Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider
            des2.Key = cle2
            des2.IV = cle2
            Dim desencrypt2 As ICryptoTransform
            desencrypt2 = des2.CreateEncryptor
            Dim tabCoder2() As Byte

            tabCoder2 = desencrypt2.TransformFinalBlock(tabReponseOk, 0, tabReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(tabCoder2)
            item.SubItems.Add(reponseOkCoder)

            ' Unlike the two answers, the full sentences are stored as plain text.
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)

            item.SubItems.Add(Observation.Text)
            ' Temps holds the value computed in the level block above. If no level block ran, it
            ' keeps its previous text.
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        Else
            ' Apart from Me., this branch repeats the empty-list branch field for field, so the
            ' two must stay in step.
            item = Me.ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)
            Dim tabReponse() As Byte
            Dim cle1() As Byte
            tabReponse = Encoding.UTF8.GetBytes(Reponse.Text)
            cle1 = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider
            des1.Key = cle1
            des1.IV = cle1
            Dim desencrypt1 As ICryptoTransform
            desencrypt1 = des1.CreateEncryptor
            Dim tabCoder1() As Byte

            tabCoder1 = desencrypt1.TransformFinalBlock(tabReponse, 0, tabReponse.Length)
            reponseCoder = Convert.ToBase64String(tabCoder1)
            item.SubItems.Add(reponseCoder)

            Dim tabReponseOk() As Byte
            Dim cle2() As Byte
            tabReponseOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
            cle2 = Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider
            des2.Key = cle2
            des2.IV = cle2
            Dim desencrypt2 As ICryptoTransform
            desencrypt2 = des2.CreateEncryptor
            Dim tabCoder2() As Byte

            tabCoder2 = desencrypt2.TransformFinalBlock(tabReponseOk, 0, tabReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(tabCoder2)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)

            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            ' The record is already owned by ListView1, so clearing the local reference only frees
            ' the name for the loop below.
            item = Nothing
        End If

        ' The date and user are prepared here for the next record, because the record just added
        ' has already captured the old values.
        DateDuJour.Text = Date.Now
        ' The name comes from the Login control on the Identification form, so that form must
        ' still exist when this runs.
        NomUtilisateur.Text = Identification.Login.Text
        ' The per-question fields are cleared, but MatiereFait, LessonFait, NiveauFait and ResteOk
        ' keep their values and carry over into the next record.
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

        ' Opening a StreamWriter on a path overwrites the file. The full contents of ListView1 are
        ' therefore rewritten after each answer, not appended.
        Dim sw As New StreamWriter(textfile1)
        ' The loop reuses the item variable declared above. Each row must have at least 15
        ' columns, or reading SubItems(14) raises an exception.
        For Each item In ListView1.Items

            ' Fields are joined with "|" in column order 0 to 14, giving one line per record.
            sw.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" +
                         item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" +
                         item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)

        Next
        sw.Close()
        ' The button stays disabled until the answer text changes again or a new question is
        ' drawn.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a new question for the selected level. It restarts the countdown from ListView4 row 0,
    ''' picks a random row of ListView5, and stores it in QuestionImparfaitSimpleIndicatif for
    ''' BtnReponse_Click to grade. It also builds the displayed operation and puts the expected
    ''' answer in Tampon1Ok. The level selector and this button are locked until an answer is given
    ''' or time runs out.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Chrono is reloaded before any answer is checked, so that Temps in BtnReponse_Click
        ' starts from the same allotted value.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize reseeds Rnd from the system timer on every click.
            Randomize()
            Dim Compteur1 As Integer
            ' Rnd returns values in [0, 1), so Int(20 * Rnd()) gives 0 to 19.
            Compteur1 = Int(20 * (Rnd() + 0))
            ' The added 1 keeps Nombre2 in 1 to 100 and never 0.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' The multiplication converts the text to a number implicitly. For example, Nombre2 =
            ' 7 and Compteur1 = 3 gives Nombre1 = 21, so Nombre1 is always a multiple of Nombre2,
            ' and 0 when Compteur1 is 0.
            Nombre1.Text = Nombre2.Text * Compteur1

            i = (ListView5.Items.Count)
            ' Int(Count * Rnd()) gives an index from 0 to Count - 1. With 4 rows and Rnd = 0.8, i
            ' becomes 3. With no rows, i is 0 and Items(0) raises an exception.
            i = Int(i * (Rnd() + 0))

            ' The chosen row is kept in QuestionImparfaitSimpleIndicatif, which both handlers
            ' share. BtnReponse_Click and Timer1_Tick build the sentences from this row, so it
            ' must be set before either runs.
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' The displayed operation is column 0 followed by the three level columns, here 1, 2
            ' and 3. Column 4, the answer, is kept out of it.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(1).Text + QuestionImparfaitSimpleIndicatif.SubItems(2).Text + QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ' Tampon1Ok holds the expected answer until BtnReponse_Click copies it into ReponseOk.
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False

            ' At level 0 the Reste field is hidden; level 1 is the only level that shows it.
            Reste.Visible = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Level n reads statement columns 4n+1 to 4n+3 and its answer from 4n+4, so level 1 uses
        ' columns 5 to 7 and answer 8.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            ' From level 1 on, Nombre1 is an independent value from 0 to 9999 and is no longer a
            ' multiple of Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            i = Int(i * (Rnd() + 0))

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(5).Text + QuestionImparfaitSimpleIndicatif.SubItems(6).Text + QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(8).Text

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
            ' Reste is made visible only in this block; levels 0, 2, 3 and 4 hide it.
            Reste.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Level 2 follows the same steps as level 1, using columns 9 to 11 and answer 12.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            i = Int(i * (Rnd() + 0))

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(9).Text + QuestionImparfaitSimpleIndicatif.SubItems(10).Text + QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(12).Text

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

        ' Level 3 uses columns 13 to 15 and answer 16.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            i = Int(i * (Rnd() + 0))

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(13).Text + QuestionImparfaitSimpleIndicatif.SubItems(14).Text + QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(16).Text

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

        ' Level 4 uses columns 17 to 19 and answer 20, so every row of ListView5 must have at
        ' least 21 columns or this level raises an exception.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = (ListView5.Items.Count)
            i = Int(i * (Rnd() + 0))

            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' The displayed operation again joins column 0 with the level's three statement
            ' columns and leaves the answer column out.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(17).Text + QuestionImparfaitSimpleIndicatif.SubItems(18).Text + QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(20).Text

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
