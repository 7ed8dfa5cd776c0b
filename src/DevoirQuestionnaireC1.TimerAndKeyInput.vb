Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Partial Public Class DevoirQuestionnaireC1
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ''' <summary>
    ''' Each tick lowers the countdown in Chrono by one. At zero the question counts as failed for
    ''' lack of time: a history row is appended to ListView1, the whole list is saved to textfile1,
    ''' and the form is left so that only BtnOperation can start the next question.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so implicit conversion turns it into a number, subtracts one and
        ' writes the result back as text. A non-numeric Chrono makes this throw
        ' InvalidCastException.
        Chrono.Text -= 1
        ' With an allowance of 30, the thirtieth tick takes Chrono from 1 to 0 and this block
        ' runs. Stopping Timer1 first keeps further ticks from pushing Chrono below zero and
        ' saving the row again.
        If Chrono.Text = 0 Then
            ' on arrete le minuteur
            Timer1.Stop()
            ' on affiche le temps ecoule
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait receives what was typed and ReponseEnonce the expected answer, so the row
            ' records both in plain text next to their encoded forms.
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Re-enabling NiveauFait lets the user pick another level after a time-out.
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation text (column 0) and the points (column
            ' 1) for a failed question.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' This is the allowance minus the ticks left. Chrono is 0 here, so Temps equals the
            ' full allowance, e.g. 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Either branch appends one row of 15 columns in this order: date, user, subject,
            ' lesson, level, question, encoded typed answer, encoded expected answer, typed
            ' answer, expected answer, observation, time, points, Reste, ResteOk. The writer below
            ' reads indexes 0 to 14.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)

                    .SubItems.Add(OperationFait.Text)
                    ' votre clé *doit* avoir 8 caractères
                    Dim reponseByte() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim cleByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                    Dim cryptoProvider As New DESCryptoServiceProvider()
                    cryptoProvider.Key = cleByte
                    cryptoProvider.IV = cleByte
                    ' The encryptor uses DES with the same 8 bytes as key and IV, the default CBC
                    ' mode and PKCS7 padding.
                    Dim encryptor As ICryptoTransform = cryptoProvider.CreateEncryptor()
                    Dim resultatByte() As Byte = encryptor.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
                    ' A 2-byte answer pads to one 8-byte block, which gives 12 Base64 characters.
                    ' An empty answer still produces a full padding block. Base64 never contains
                    ' '|', so the saved line keeps its column count.
                    reponseCoder = Convert.ToBase64String(resultatByte)
                    .SubItems.Add(reponseCoder)

                    ' The expected answer is encoded the same way and stored right after the typed
                    ' one, in column 7.
                    Dim reponseOkByte() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim cleOkByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                    Dim cryptoProviderOk As New DESCryptoServiceProvider()
                    cryptoProviderOk.Key = cleOkByte
                    cryptoProviderOk.IV = cleOkByte
                    Dim encryptorOk As ICryptoTransform = cryptoProviderOk.CreateEncryptor()
                    Dim resultatOkByte() As Byte = encryptorOk.TransformFinalBlock(reponseOkByte, 0, reponseOkByte.Length)
                    reponseOkCoder = Convert.ToBase64String(resultatOkByte)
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
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)

                    .SubItems.Add(OperationFait.Text)
                    ' votre clé *doit* avoir 8 caractères
                    Dim reponseByte() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim cleByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                    Dim cryptoProvider As New DESCryptoServiceProvider()
                    cryptoProvider.Key = cleByte
                    cryptoProvider.IV = cleByte
                    Dim encryptor As ICryptoTransform = cryptoProvider.CreateEncryptor()
                    Dim resultatByte() As Byte = encryptor.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
                    reponseCoder = Convert.ToBase64String(resultatByte)
                    .SubItems.Add(reponseCoder)

                    Dim reponseOkByte() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim cleOkByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                    Dim cryptoProviderOk As New DESCryptoServiceProvider()
                    cryptoProviderOk.Key = cleOkByte
                    cryptoProviderOk.IV = cleOkByte
                    Dim encryptorOk As ICryptoTransform = cryptoProviderOk.CreateEncryptor()
                    Dim resultatOkByte() As Byte = encryptorOk.TransformFinalBlock(reponseOkByte, 0, reponseOkByte.Length)
                    reponseOkCoder = Convert.ToBase64String(resultatOkByte)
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
            ' The fields are reset for the next question. DateDuJour takes the current time so
            ' that the next row carries its own timestamp.
            DateDuJour.Text = System.DateTime.Now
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
            ' A StreamWriter opened on an existing path truncates the file, so every row in
            ' ListView1 is written back, including any loaded at startup. Each row needs 15
            ' columns, or SubItems(14) throws ArgumentOutOfRangeException.
            Dim FILE_NAME As String = textfile1
            Dim sw As New StreamWriter(FILE_NAME)
            For Each lvi As ListViewItem In ListView1.Items
                sw.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & _
                             lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & _
                             lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & _
                             lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & _
                             lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & _
                             lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & _
                                lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
            Next
            sw.Close()

            ' This must come after Reponse is cleared above. Clearing a non-empty Reponse fires
            ' Reponse_TextChanged, which enables BtnReponse, so this order leaves the button off
            ' until the user types again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse's text, including one made in code, makes the answer button clickable.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
