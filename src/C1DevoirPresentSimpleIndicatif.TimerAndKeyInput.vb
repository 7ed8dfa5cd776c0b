Imports System.Resources
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class C1DevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 tick and counts Chrono down by one. Only when the count reaches zero
    ''' does the rest run, treating the time-out like a failed attempt. It fills the answer
    ''' statements for the current level, records a result row, clears the inputs and rewrites the
    ''' result file.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds a number as text. The text is converted, decremented and stored back, so
        ' "30" becomes "29".
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Each level n takes the text before and after the blank from SubItems 4n+1 and 4n+3
            ' of the current question; for example, level 2 uses 9 and 11. EnonceFait gets the
            ' pupil's answer in the blank and ReponseEnonce the expected one copied from
            ' Tampon1Ok.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(19).Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' The answer box is locked and the level selector re-enabled so that a new question
            ' can be drawn.
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' A time-out takes its observation and points from ListView4 row 1. The elapsed time
            ' is row 0 column 2 minus the remaining count, which here is the full duration, e.g.
            ' 60 - 0 = 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15-column row: date, user, subject, lesson, level,
            ' operation, the two encrypted answers, the two statements, observation, time, points,
            ' Reste and ResteOk. This column order must match the order the writer below joins
            ' them in.
            If ListView1.Items.Count = 0 Then
                Dim lviFait As ListViewItem
                lviFait = ListView1.Items.Add(DateDuJour.Text)
                lviFait.SubItems.Add(NomUtilisateur.Text)
                lviFait.SubItems.Add(MatiereFait.Text)
                lviFait.SubItems.Add(LessonFait.Text)
                lviFait.SubItems.Add(NiveauFait.Text)
                lviFait.SubItems.Add(OperationFait.Text)
                ' The pupil's answer is UTF-8 encoded and DES-encrypted with the eight-byte key,
                ' which also serves as IV. With the default CBC mode and PKCS7 padding, a 5-byte
                ' answer fills one 8-byte block and is stored as 12 Base64 characters.
                Dim ByteReponseClair() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KEY() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim algo1 As New DESCryptoServiceProvider
                algo1.Key = KEY
                algo1.IV = KEY
                Dim Encryptor As ICryptoTransform = algo1.CreateEncryptor()
                Dim Chaine1Coder() As Byte = Encryptor.TransformFinalBlock(ByteReponseClair, 0, ByteReponseClair.Length)
                reponseCoder = Convert.ToBase64String(Chaine1Coder)
                lviFait.SubItems.Add(reponseCoder)
                ' The expected answer goes through the same steps with the same key and IV, so
                ' identical texts give identical Base64 strings.
                Dim ByteReponseOkClair() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim Key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim algo2 As New DESCryptoServiceProvider
                algo2.Key = Key2
                algo2.IV = Key2
                Dim Encryptor2 As ICryptoTransform = algo2.CreateEncryptor()
                Dim Chaine2Coder() As Byte = Encryptor2.TransformFinalBlock(ByteReponseOkClair, 0, ByteReponseOkClair.Length)
                reponseOkCoder = Convert.ToBase64String(Chaine2Coder)
                lviFait.SubItems.Add(reponseOkCoder)
                lviFait.SubItems.Add(EnonceFait.Text)
                lviFait.SubItems.Add(ReponseEnonce.Text)
                lviFait.SubItems.Add(Observation.Text)
                lviFait.SubItems.Add(Temps.Text)
                lviFait.SubItems.Add(Point.Text)
                lviFait.SubItems.Add(Reste.Text)
                lviFait.SubItems.Add(ResteOk.Text)
                lviFait = Nothing
            Else
                ' Same row layout and encryption as the branch above.
                Dim lviFait As ListViewItem
                lviFait = ListView1.Items.Add(DateDuJour.Text)
                lviFait.SubItems.Add(NomUtilisateur.Text)
                lviFait.SubItems.Add(MatiereFait.Text)
                lviFait.SubItems.Add(LessonFait.Text)
                lviFait.SubItems.Add(NiveauFait.Text)
                lviFait.SubItems.Add(OperationFait.Text)
                Dim ByteReponseClair() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KEY() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim algo1 As New DESCryptoServiceProvider
                algo1.Key = KEY
                algo1.IV = KEY
                Dim Encryptor As ICryptoTransform = algo1.CreateEncryptor()
                Dim Chaine1Coder() As Byte = Encryptor.TransformFinalBlock(ByteReponseClair, 0, ByteReponseClair.Length)
                reponseCoder = Convert.ToBase64String(Chaine1Coder)
                lviFait.SubItems.Add(reponseCoder)
                Dim ByteReponseOkClair() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim Key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim algo2 As New DESCryptoServiceProvider
                algo2.Key = Key2
                algo2.IV = Key2
                Dim Encryptor2 As ICryptoTransform = algo2.CreateEncryptor()
                Dim Chaine2Coder() As Byte = Encryptor2.TransformFinalBlock(ByteReponseOkClair, 0, ByteReponseOkClair.Length)
                reponseOkCoder = Convert.ToBase64String(Chaine2Coder)
                lviFait.SubItems.Add(reponseOkCoder)
                lviFait.SubItems.Add(EnonceFait.Text)
                lviFait.SubItems.Add(ReponseEnonce.Text)
                lviFait.SubItems.Add(Observation.Text)
                lviFait.SubItems.Add(Temps.Text)
                lviFait.SubItems.Add(Point.Text)
                lviFait.SubItems.Add(Reste.Text)
                lviFait.SubItems.Add(ResteOk.Text)
                lviFait = Nothing
            End If

            ' Resets the per-question fields and refreshes the date for the next row; subject,
            ' lesson and level stay selected.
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


            ' A StreamWriter opened on a path overwrites the file, so every row of ListView1 is
            ' written back, one line per row with columns joined by '|'. Every row needs at least
            ' 15 columns, or SubItems(14) throws.
            Dim objwriter As New StreamWriter(textfile1)
            For Each fichier As ListViewItem In ListView1.Items
                objwriter.WriteLine(fichier.Text + "|" + fichier.SubItems(1).Text + "|" + fichier.SubItems(2).Text + "|" + fichier.SubItems(3).Text + "|" + fichier.SubItems(4).Text + "|" + fichier.SubItems(5).Text + "|" + fichier.SubItems(6).Text + "|" + fichier.SubItems(7).Text + "|" + fichier.SubItems(8).Text + "|" + fichier.SubItems(9).Text + "|" + fichier.SubItems(10).Text + "|" + fichier.SubItems(11).Text + "|" + fichier.SubItems(12).Text + "|" + fichier.SubItems(13).Text + "|" + fichier.SubItems(14).Text)
            Next
            objwriter.Close()

            ' This runs after Reponse is cleared. Clearing fires Reponse_TextChanged, which
            ' enables BtnReponse, so disabling it here keeps it off until the pupil types again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    Dim d As Integer

    ''' <summary>
    ''' Any change to the answer text, including one made by code, enables the submit button.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
