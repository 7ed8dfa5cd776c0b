Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirAdjectifs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are form-wide scratch integers. i ends up as the index of the question row drawn from
    ''' ListView5; the others receive random values in the same way.
    ''' </summary>
    Dim i, y, z, p, q, k, m, n, o, x, r, u, d As Integer
    ''' <summary>
    ''' These hold the Base64 text of the most recently encrypted typed answer and expected answer
    ''' written to the history.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Chrono is the countdown shown to the pupil. It is reset to the time limit when a level is
    ''' chosen and subtracted from that limit to get the elapsed time.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 is the history of attempts. Each row holds the date as text plus fourteen
    ''' sub-items and is mirrored, line for line, into the file named by textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView4 is the scoring table. Row 0 holds the success observation, its points and, in the
    ''' third column, the time limit; row 1 holds the failure observation and its points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Reste is visible and enabled only at the medium level. Its text and ResteOk's text are
    ''' logged as the last two history columns.
    ''' </summary>
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    ''' <summary>
    ''' ListView5 is the question bank. Each row holds the prompt, the expected answer and the
    ''' statement prefix for all three levels, in separate columns.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView


    ''' <summary>
    ''' Choosing a level starts a question. The handler resets the countdown, draws a random row
    ''' from ListView5, puts that level's prompt in OperationFait and keeps the expected answer in
    ''' Tampon1Ok. It then hides the result images, unlocks answer typing and locks the combo until
    ''' BtnReponse_Click scores the attempt. Each level is its own If block on SelectedIndex, so an
    ''' index of -1 does nothing. Picking the level already selected does not raise
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono restarts from the time limit in the third column of ListView4 row 0.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Randomize with no argument reseeds Rnd from the system timer, so successive
            ' questions draw different rows and numbers.
            Randomize()

            Dim Nombre15 As Integer
            ' Int(20 * Rnd()) gives 0 to 19, and Int(100 * Rnd()) + 1 gives 1 to 100. Nombre1 is
            ' therefore a multiple of Nombre2; for example, 10 and 38 give Nombre1 = 380.
            Nombre15 = Int(20 * Rnd() + 0)

            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            Nombre1.Text = CDbl(Nombre2.Text) * Nombre15


            ' This count is used as is, without subtracting one. Int(Count * Rnd()) then lands on
            ' 0 to Count - 1, every valid row index; for example, 12 rows give 0 to 11. If
            ' ListView5 is empty, i becomes 0 and the row lookup below throws.
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            Nombre15 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            Nombre15 = Int(Nombre15 * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)

            ' The drawn row stays in QuestionLettreMot so that BtnReponse_Click can later read the
            ' statement prefix from the same row.
            QuestionLettreMot = ListView5.Items(i)

            ' At the easy level, column 0 is the prompt, column 1 is the expected answer and
            ' column 2, read when scoring, is the statement prefix.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reste.Visible = False

            ' Both answer boxes start empty. The expected answer is copied into ReponseOk only
            ' when the attempt is scored.
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If


        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            ' The medium level draws Nombre1 from 0 to 9999 and Nombre2 from 1 to 100,
            ' independently of each other.
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1

            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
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

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            QuestionLettreMot = ListView5.Items(i)

            ' At the medium level, the prompt is in column 3, the answer in column 4 and the
            ' statement prefix in column 5.
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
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


        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            ' The difficult level draws its operands with the same ranges as the medium level.
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1

            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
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


            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            QuestionLettreMot = ListView5.Items(i)


            ' At the difficult level, the prompt joins column 7 followed by column 6 as strings.
            ' For example, "cd" in column 7 and "ab" in column 6 give "cdab". The answer is in
            ' column 8 and the prefix in column 9.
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


    ''' <summary>
    ''' This handler scores the typed answer for the current level and then logs it. For the
    ''' selected level it builds the pupil's statement and the correct one, stops the countdown and
    ''' shows success or failure. It also fills observation, points and elapsed time from ListView4,
    ''' then re-enables the level choice. The logging part sits outside the level blocks: a
    ''' fifteen-column row is appended to ListView1, the question fields are cleared and the whole
    ''' history file is rewritten.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then

            ' The expected answer is copied into ReponseOk so it becomes part of the record. Each
            ' statement is the level's prefix with an answer appended; for example, prefix "P "
            ' and answer "x" give "P x".
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text + ReponseOk.Text

            'Reponses 
            If Reponse.Text = Tampon1Ok.Text Then
                'stop temps
                Timer1.Stop()

                'message 
                ImageTrouver.Visible = True
                ' The comparison above is an exact text match, so an answer with extra or missing
                ' spaces counts as wrong.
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

                ' A correct answer takes its observation and points from ListView4 row 0. Elapsed
                ' time is the limit minus the remaining count; for example, 60 - 45 = 15.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)


            End If

            ' This case is tested separately rather than with Else. Both tests read Tampon1Ok,
            ' which nothing in the first block changes, so exactly one of the two blocks runs.
            If Reponse.Text <> Tampon1Ok.Text Then
                'stop temps
                Timer1.Stop()

                'message 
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

                ' A wrong answer takes its observation and points from row 1, and elapsed time is
                ' computed the same way.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)


            End If

        End If


        If NiveauFait.SelectedIndex = 1 Then

            ' The medium level uses column 5 of the drawn row as the statement prefix; scoring
            ' otherwise matches the easy level.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(5).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text + ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then
                'stop temps
                Timer1.Stop()

                'message 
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)


            End If

            If Reponse.Text <> Tampon1Ok.Text Then
                'stop temps
                Timer1.Stop()

                'message 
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)


            End If

        End If


        If NiveauFait.SelectedIndex = 2 Then

            ' The difficult level uses column 9 as the prefix. It compares against ReponseOk,
            ' which was just set from Tampon1Ok, so the test matches the other levels.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text + ReponseOk.Text

            If Reponse.Text = ReponseOk.Text Then
                'stop temps
                Timer1.Stop()

                'message 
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)


            End If

            If Reponse.Text <> ReponseOk.Text Then
                'stop temps
                Timer1.Stop()

                'message 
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
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)


            End If

        End If

        '*********Enregistrement*********'
        If ListView1.Items.Count = 0 Then
            ' Each log row starts with the date and adds fourteen sub-items in a fixed order. The
            ' file writer below reads them back by index 1 to 14, so the order and count must
            ' match.
            With ListView1.Items.Add(DateDuJour.Text)

                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                'Début Codage
                Dim Coder As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim KEYcoder As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                Dim copy As New DESCryptoServiceProvider
                copy.Key = KEYcoder
                copy.IV = KEYcoder

                Dim crypt As ICryptoTransform = copy.CreateEncryptor
                Dim cryptByte As Byte() = crypt.TransformFinalBlock(Coder, 0, Coder.Length)

                reponseCoder = Convert.ToBase64String(cryptByte)
                .SubItems.Add(reponseCoder)
                '2eme réponse OK
                Dim Coder1 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim KEYcoder1 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                Dim copy1 As New DESCryptoServiceProvider
                copy1.Key = KEYcoder1
                copy1.IV = KEYcoder1

                Dim crypt1 As ICryptoTransform = copy1.CreateEncryptor
                Dim cryptByte1 As Byte() = crypt1.TransformFinalBlock(Coder1, 0, Coder1.Length)

                reponseOkCoder = Convert.ToBase64String(cryptByte1)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                ' Reste and ResteOk fill the last two of the fifteen columns.
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            ' This builds the same row layout as the branch above, so the file format is the same
            ' whether or not the list was empty.
            With ListView1.Items.Add(DateDuJour.Text)

                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                'Début Codage
                Dim Coder As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim KEYcoder As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                Dim copy As New DESCryptoServiceProvider
                copy.Key = KEYcoder
                copy.IV = KEYcoder

                Dim crypt As ICryptoTransform = copy.CreateEncryptor
                Dim cryptByte As Byte() = crypt.TransformFinalBlock(Coder, 0, Coder.Length)

                reponseCoder = Convert.ToBase64String(cryptByte)
                .SubItems.Add(reponseCoder)
                '2eme réponse OK
                Dim Coder1 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim KEYcoder1 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                Dim copy1 As New DESCryptoServiceProvider
                copy1.Key = KEYcoder1
                copy1.IV = KEYcoder1

                Dim crypt1 As ICryptoTransform = copy1.CreateEncryptor
                Dim cryptByte1 As Byte() = crypt1.TransformFinalBlock(Coder1, 0, Coder1.Length)

                reponseOkCoder = Convert.ToBase64String(cryptByte1)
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


        ' The fields are cleared to prepare the next question. DateDuJour takes the current time
        ' for the next row, the user name is reloaded from the Login box of the Identification
        ' form, and the operands and answers are emptied.
        DateDuJour.Text = DateTime.Now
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


        Dim ligne As ListViewItem
        Dim myfile1 As StreamWriter
        ' The writer opens textfile1 without append, so the file is truncated. It is then
        ' rewritten with every row of ListView1, one line of fifteen fields joined by "|".
        myfile1 = New StreamWriter(textfile1)

        For Each ligne In ListView1.Items
            myfile1.WriteLine(ligne.Text & "|" & ligne.SubItems(1).Text & "|" & ligne.SubItems(2).Text & "|" & ligne.SubItems(3).Text & "|" & _
                              ligne.SubItems(4).Text & "|" & ligne.SubItems(5).Text & "|" & ligne.SubItems(6).Text & "|" & ligne.SubItems(7).Text & _
                              "|" & ligne.SubItems(8).Text & "|" & ligne.SubItems(9).Text & "|" & ligne.SubItems(10).Text & "|" & ligne.SubItems(11).Text & _
                              "|" & ligne.SubItems(12).Text & "|" & ligne.SubItems(13).Text & "|" & ligne.SubItems(14).Text)
        Next

        ' Closing flushes the buffered lines to disk.
        myfile1.Close()

        ' Disabling the answer button stops another click from scoring and logging again with the
        ' now-empty fields.
        BtnReponse.Enabled = False

    End Sub


End Class
