Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

Partial Public Class C1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the question countdown. When the count runs out, it records the unanswered question
    ''' in ListView1 as a missed attempt and rewrites the results file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick ' temporalisation >>>>>>

        ' Chrono.Text is read as a number, lowered by one and written back as text, so it must
        ' hold a whole number. BtnOperation_Click seeds it from ListView4.
        Chrono.Text -= 1

        ' Chrono.Text is compared as a number, so this block runs when the count reaches zero.
        ' Stopping the timer first keeps the block from running again for the same question.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' The answer box is locked and the level list reopened, so the pupil can only move on
            ' by picking a new question.
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 supplies the observation and the points for a missed question.
            ' Row 0, column 2 holds the starting time.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time used is the start value minus what is left. Chrono is 0 here, so with a start
            ' of 30 Temps becomes 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' The expected answer is shown with its unit: for example, 7000 and cm give 7000cm.
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            ' Each level builds the same pair of lines, such as 7dam = followed by the pupil's
            ' text, and 7dam = 7000cm. With no level selected, both fields keep whatever text they
            ' had.
            If NiveauFait.SelectedIndex = 0 Then
                EnonceFait.Text = Nombre1.Text + " = " + Reponse.Text
                ReponseEnonce.Text = Nombre1.Text + " = " + ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                EnonceFait.Text = Nombre1.Text + " = " + Reponse.Text
                ReponseEnonce.Text = Nombre1.Text + " = " + ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                EnonceFait.Text = Nombre1.Text + " = " + Reponse.Text
                ReponseEnonce.Text = Nombre1.Text + " = " + ReponseOk.Text
            End If

            ' Both branches append one row of fifteen cells: date, user, subject, lesson, level,
            ' question, encrypted answer, encrypted expected answer, the two statement lines,
            ' observation, time, points, Reponse2 and Reponse2Ok.
            If ListView1.Items.Count = 0 Then
                Dim item1 As ListViewItem
                item1 = ListView1.Items.Add(DateDuJour.Text)
                item1.SubItems.Add(NomUtilisateur.Text)
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)
                ' The pupil's answer is encrypted with DES, using one 8-byte UTF-8 string as both
                ' key and IV, and then Base64-encoded. The Base64 alphabet has no | character, so
                ' the line format of the file stays intact.
                Dim tous3 As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim passifAuth2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As New DESCryptoServiceProvider
                des2.Key = passifAuth2
                des2.IV = passifAuth2
                Dim dSendre2 As ICryptoTransform = des2.CreateEncryptor()
                Dim encrypted2 As Byte() = dSendre2.TransformFinalBlock(tous3, 0, tous3.Length)
                reponseCoder = Convert.ToBase64String(encrypted2)
                item1.SubItems.Add(reponseCoder)
                '-----------------------------------------------------------------------------------------
                Dim tousOk3 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer is encrypted the same way, with a separate provider.
                Dim passifAuth2Ok As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim des2Ok As New DESCryptoServiceProvider
                des2Ok.Key = passifAuth2Ok
                des2Ok.IV = passifAuth2Ok
                Dim dSendre2Ok As ICryptoTransform = des2Ok.CreateEncryptor()
                Dim encrypted2Ok As Byte() = dSendre2Ok.TransformFinalBlock(tousOk3, 0, tousOk3.Length)
                reponseOkCoder = Convert.ToBase64String(encrypted2Ok)
                item1.SubItems.Add(reponseOkCoder)
                '-------------------------------------------------------------------------------------------
                item1.SubItems.Add(EnonceFait.Text)
                item1.SubItems.Add(ReponseEnonce.Text)
                item1.SubItems.Add(Observation.Text)
                item1.SubItems.Add(Temps.Text)
                item1.SubItems.Add(Point.Text)
                item1.SubItems.Add(Reponse2.Text)
                item1.SubItems.Add(Reponse2Ok.Text)
                item1 = Nothing
            Else
                Dim item2 As ListViewItem
                item2 = ListView1.Items.Add(DateDuJour.Text)
                item2.SubItems.Add(NomUtilisateur.Text)
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)
                Dim tous4 As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim passifAuth3 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim des3 As New DESCryptoServiceProvider
                des3.Key = passifAuth3
                des3.IV = passifAuth3
                Dim dSendre3 As ICryptoTransform = des3.CreateEncryptor()
                Dim encrypted3 As Byte() = dSendre3.TransformFinalBlock(tous4, 0, tous4.Length)
                reponseCoder = Convert.ToBase64String(encrypted3)
                item2.SubItems.Add(reponseCoder)
                '-----------------------------------------------------------------------------------------
                Dim tousOk4 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim passifAuth4Ok As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim des4Ok As New DESCryptoServiceProvider
                des4Ok.Key = passifAuth4Ok
                des4Ok.IV = passifAuth4Ok
                Dim dSendre4Ok As ICryptoTransform = des4Ok.CreateEncryptor()
                Dim encrypted4Ok As Byte() = dSendre4Ok.TransformFinalBlock(tousOk4, 0, tousOk4.Length)
                reponseOkCoder = Convert.ToBase64String(encrypted4Ok)
                item2.SubItems.Add(reponseOkCoder)
                '---------------------------------------------------------------------------------
                item2.SubItems.Add(EnonceFait.Text)
                item2.SubItems.Add(ReponseEnonce.Text)
                item2.SubItems.Add(Observation.Text)
                item2.SubItems.Add(Temps.Text)
                item2.SubItems.Add(Point.Text)
                item2.SubItems.Add(Reponse2.Text)
                item2.SubItems.Add(Reponse2Ok.Text)
                item2 = Nothing
            End If

            ' A fresh date and user are loaded for the next record, and the question and answer
            ' fields are emptied.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' StreamWriter overwrites textfile1, and every ListView1 row is written back as one
            ' |-separated line. Each row, including any loaded earlier, therefore needs at least
            ' fifteen cells, or SubItems(14) throws.
            Dim file As New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                file.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            file.Close()

            ' BtnReponse is disabled after Reponse is cleared. Clearing Reponse raises
            ' TextChanged, which enables the button again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, including typing the first character, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged ' Activer le bouton Reponse
        BtnReponse.Enabled = True
    End Sub

End Class
