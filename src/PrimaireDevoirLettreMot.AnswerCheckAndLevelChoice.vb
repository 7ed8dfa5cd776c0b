Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirLettreMot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared integer fields. The level handler draws a random row index into each one. Only i is
    ''' read back in this code: it picks the ListView5 row. Load reads ListView5.Items(i) before any
    ''' level is chosen, while i is still 0.
    ''' </summary>
    Dim i, y, z, p, q, k, m, n, o, x, r, u, d As Integer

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
    ''' Holds the history of submitted answers, one row of 15 columns per submission. The answer
    ''' handler rewrites the whole list to textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Row 0 gives the correct-answer observation (column 0), its points (column 1) and the time
    ''' limit (column 2). Row 1 gives the observation and points for a wrong answer.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Question rows. Levels 0, 1 and 2 read columns 0 to 2, 3 to 5 and 6 to 9 of the chosen row,
    ''' so a row needs at least 10 fields for level 2.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Each level runs the same steps with different columns. It starts the timer, draws random
    ''' numbers and row indices, loads the question and expected answer from ListView5, resets the
    ''' result display and locks the level choice until an answer is submitted.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Needs ListView4 to have a row 0 with at least three fields, or this throws before
            ' anything else is set.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Seeds Rnd from the system timer, so each level choice gets a fresh sequence.
            Randomize()
            Dim a As Integer
            ' Rnd returns a value in [0, 1), so a is 0 to 19. For example, Rnd = 0.37 gives
            ' Int(7.4) = 7.
            a = Int(20 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 1)
            ' The text values are converted to numbers for the multiplication, so Nombre1 is
            ' always a multiple of Nombre2. With Nombre2 "7" and a = 3, Nombre1 becomes "21", and
            ' with a = 0 it becomes "0".
            Nombre1.Text = Nombre2.Text * a
            ' i starts from Count and not Count - 1, so every row can be drawn. With 5 rows, Int(5
            ' * Rnd()) gives 0 to 4.
            i = ListView5.Items.Count
            ' These start from Count - 1, so the last row is never drawn. With 5 rows the result
            ' is 0 to 3. An empty list gives -1, and Int of a negative fraction rounds down to -1.
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' a is reused only after Nombre1 has been computed from it, so the multiplication
            ' above is unaffected.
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

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            a = Int(a * Rnd() + 0)

            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)


            ' If ListView5 is empty, i is 0 and this throws ArgumentOutOfRangeException.
            ' QuestionLettreMot keeps a reference to the row, which BtnReponse_Click reads again
            ' for the prompt column.
            QuestionLettreMot = (ListView5.Items(i))
            ' For level 0, column 0 is the question shown and column 1 is the expected answer.
            ' Column 2, the prompt, is used when the answer is checked.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' masquer is hidden whenever a level starts.
            masquer.Visible = False

            Reponse.Enabled = True
            BtnOperation.Enabled = False
            ' The answer button is left disabled here. Choosing a level does not by itself allow a
            ' submission.
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' The level cannot be changed again until BtnReponse_Click re-enables it, in either
            ' the correct or the wrong branch.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Nombre1 ranges from 0 to 9999 and Nombre2 from 1 to 100. Here Nombre1 is not tied to
            ' Nombre2.
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 1)

            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' Levels 1 and 2 draw into k instead of a, and they do not redraw d, so d keeps the
            ' value from the last level 0 choice.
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


            QuestionLettreMot = (ListView5.Items(i))
            ' For level 1, column 3 is the question and column 4 is the expected answer. Column 5
            ' is the prompt used when checking.
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False


            Reponse.Enabled = True
            ' The remainder box Reste is shown and enabled only for level 1. Levels 0 and 2 hide
            ' it.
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
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 1)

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


            QuestionLettreMot = (ListView5.Items(i))
            ' The question shown is column 7 followed directly by column 6, with no separator. For
            ' example, "ch" and "at" give "chat". Column 8 is the expected answer and column 9 is
            ' the prompt.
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

    Dim reponseCoder, reponseOkCoder As String
    ''' <summary>
    ''' Checks the typed answer against the expected one for the current level and shows the result.
    ''' It then appends a history row with both answers DES-encrypted, clears the entry fields,
    ''' rewrites the whole history file and disables itself.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' Copies the expected answer into the visible ReponseOk box. The text of that box is
            ' what gets encrypted into the history row.
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait gets the prompt followed by the pupil's answer, and ReponseEnonce gets
            ' the prompt followed by the expected answer. For example, the prompt "Le mot est "
            ' with the answer "chat" gives "Le mot est chat".
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text + ReponseOk.Text
            ' This is an exact text comparison with no trimming, so an extra space counts as a
            ' wrong answer.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                ' Reponse2 is disabled on both outcomes, like Reponse.
                Reponse2.Enabled = False
                Nombre2.Visible() = True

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
                ' Both texts are converted to numbers for the subtraction. With a limit of 60 and
                ' Chrono showing 45, Temps becomes 15. Non-numeric text throws
                ' InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If
            ' This test is the exact complement of the one above, so exactly one of the two
            ' branches runs. If no level is selected, neither runs, but a history row is still
            ' added below.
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
                ' A wrong answer takes its observation and points from ListView4 row 1, but the
                ' time limit still comes from row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 takes its prompt from column 5 of the question row.
            EnonceFait.Text = QuestionLettreMot.SubItems(5).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text + ReponseOk.Text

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

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 takes its prompt from column 9 of the question row.
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text + ReponseOk.Text

            ' ReponseOk was just copied from Tampon1Ok, so this compares against the same expected
            ' text as the other levels.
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

        ' Both branches add the same 15 columns in the same order: date, name, subject, lesson,
        ' level, question, the encrypted answer, the encrypted expected answer, both statements,
        ' observation, time, points, remainder and expected remainder.
        If ListView1.Items.Count = 0 Then
            Dim newRec As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            newRec.SubItems.Add(NomUtilisateur.Text)
            newRec.SubItems.Add(MatiereFait.Text)
            newRec.SubItems.Add(LessonFait.Text)
            newRec.SubItems.Add(NiveauFait.Text)
            newRec.SubItems.Add(OperationFait.Text)

            'encrypt
            Dim reponsetoencrypt As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES uses the same byte array as both Key and IV, so equal answers always encrypt to
            ' equal text in every row.
            Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim des As New DESCryptoServiceProvider
            des.Key = key
            des.IV = key

            Dim encrypt1 As ICryptoTransform = des.CreateEncryptor
            ' With the default padding, the output is always rounded up to a multiple of 8 bytes.
            ' An empty answer gives 8 bytes, a 5-byte answer gives 8, and an 8-byte answer gives
            ' 16.
            Dim encryptedReponseBytes As Byte() = encrypt1.TransformFinalBlock(reponsetoencrypt, 0, reponsetoencrypt.Length)
            ' Base64 turns 8 bytes into 12 characters and 16 bytes into 24. It never produces "|",
            ' so these columns cannot add separators to the saved line.
            reponseCoder = Convert.ToBase64String(encryptedReponseBytes)

            ' The encrypted pupil answer becomes column 6.
            newRec.SubItems.Add(reponseCoder)


            'encrypt
            Dim reponsetoencryptOk As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyOk As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim desOk As New DESCryptoServiceProvider
            desOk.Key = keyOk
            desOk.IV = keyOk

            Dim encrypt1Ok As ICryptoTransform = desOk.CreateEncryptor
            Dim encryptedReponseBytesOk As Byte() = encrypt1Ok.TransformFinalBlock(reponsetoencryptOk, 0, reponsetoencryptOk.Length)
            reponseOkCoder = Convert.ToBase64String(encryptedReponseBytesOk)

            ' The encrypted expected answer becomes column 7.
            newRec.SubItems.Add(reponseOkCoder)

            newRec.SubItems.Add(EnonceFait.Text)
            newRec.SubItems.Add(ReponseEnonce.Text)
            newRec.SubItems.Add(Observation.Text)
            newRec.SubItems.Add(Temps.Text)
            newRec.SubItems.Add(Point.Text)
            newRec.SubItems.Add(Reste.Text)
            newRec.SubItems.Add(ResteOk.Text)
            ' This clears only the local variable. The row stays in ListView1.
            newRec = Nothing
        Else

            ' This adds exactly the same row as the branch above, including the encryption of both
            ' answers.
            Dim newRec As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            newRec.SubItems.Add(NomUtilisateur.Text)
            newRec.SubItems.Add(MatiereFait.Text)
            newRec.SubItems.Add(LessonFait.Text)
            newRec.SubItems.Add(NiveauFait.Text)
            newRec.SubItems.Add(OperationFait.Text)

            'encrypt
            Dim reponsetoencrypt As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim des As New DESCryptoServiceProvider
            des.Key = key
            des.IV = key

            Dim encrypt1 As ICryptoTransform = des.CreateEncryptor
            Dim encryptedReponseBytes As Byte() = encrypt1.TransformFinalBlock(reponsetoencrypt, 0, reponsetoencrypt.Length)
            reponseCoder = Convert.ToBase64String(encryptedReponseBytes)

            newRec.SubItems.Add(reponseCoder)


            'encrypt
            Dim reponsetoencryptOk As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyOk As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim desOk As New DESCryptoServiceProvider
            desOk.Key = keyOk
            desOk.IV = keyOk

            Dim encrypt1Ok As ICryptoTransform = desOk.CreateEncryptor
            Dim encryptedReponseBytesOk As Byte() = encrypt1Ok.TransformFinalBlock(reponsetoencryptOk, 0, reponsetoencryptOk.Length)
            reponseOkCoder = Convert.ToBase64String(encryptedReponseBytesOk)

            newRec.SubItems.Add(reponseOkCoder)

            newRec.SubItems.Add(EnonceFait.Text)
            newRec.SubItems.Add(ReponseEnonce.Text)
            newRec.SubItems.Add(Observation.Text)
            newRec.SubItems.Add(Temps.Text)
            newRec.SubItems.Add(Point.Text)
            newRec.SubItems.Add(Reste.Text)
            newRec.SubItems.Add(ResteOk.Text)
            newRec = Nothing
        End If

        ' The date and user name are refreshed for the next record, using the same sources as
        ' Load.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Chrono, Temps and ResteOk are not cleared here, and each one keeps its value until a
        ' level choice or a new check overwrites it.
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

        ' The file is opened for overwrite, not append, so after each submission it holds exactly
        ' the rows in ListView1, including those loaded at startup.
        Dim objWriter2 As New System.IO.StreamWriter(textfile1)

        For Each eachitem As ListViewItem In ListView1.Items
            ' Each row must have at least 15 columns, or SubItems.Item(14) throws. Rows read from
            ' a file with fewer fields per line would break this loop.
            objWriter2.WriteLine(eachitem.Text & "|" & eachitem.SubItems.Item(1).Text & "|" & eachitem.SubItems.Item(2).Text & "|" & eachitem.SubItems.Item(3).Text & "|" & eachitem.SubItems.Item(4).Text & "|" & eachitem.SubItems.Item(5).Text & "|" & eachitem.SubItems.Item(6).Text & "|" & eachitem.SubItems.Item(7).Text & "|" & eachitem.SubItems.Item(8).Text & "|" & eachitem.SubItems.Item(9).Text & "|" & eachitem.SubItems.Item(10).Text & "|" & eachitem.SubItems.Item(11).Text & "|" & eachitem.SubItems.Item(12).Text & "|" & eachitem.SubItems.Item(13).Text & "|" & eachitem.SubItems.Item(14).Text)
        Next
        ' Closing flushes the buffered lines to disk. Until this runs, the file may be incomplete.
        objWriter2.Close()


        ' Only one submission is allowed per question. The button stays disabled after this.
        BtnReponse.Enabled = False
    End Sub

End Class
