Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class FC1DevoirNbreRelatif
    Inherits System.Windows.Forms.Form

    Dim item4 As ListViewItem


    ''' <summary>
    ''' Runs on each timer tick as a countdown; when it reaches zero, the current exercise is logged
    ''' as failed, the history is saved, and the form is readied for the next operation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, decremented and stored back as text, so "30"
        ' becomes "29".
        Chrono.Text -= 1

        ' The comparison is numeric, so "0" matches and the rest of the handler runs only on the
        ' tick that reaches zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer comes from Tampon1Ok, so it appears in the logged row even
            ' though the user never submitted.
            ReponseOk.Text = Tampon1Ok.Text

            ' Ordre selects the sign shown in both statements: 0 is +, 1 is -, 2 is x and 3 is :.
            ' Any other value leaves both texts unchanged. For example, Nombre1 "-3", Nombre2 "5"
            ' and Ordre 1 give "(-3)  -  (5) = " followed by the answer.
            If Ordre.Text = 0 Then
                EnonceFait.Text = "(" + Nombre1.Text + ")  +  (" + Nombre2.Text + ") = " + Reponse.Text
                ReponseEnonce.Text = "(" + Nombre1.Text + ")  +  (" + Nombre2.Text + ") = " + ReponseOk.Text
            End If
            If Ordre.Text = 1 Then
                EnonceFait.Text = "(" + Nombre1.Text + ")  -  (" + Nombre2.Text + ") = " + Reponse.Text
                ReponseEnonce.Text = "(" + Nombre1.Text + ")  -  (" + Nombre2.Text + ") = " + ReponseOk.Text
            End If
            If Ordre.Text = 2 Then
                EnonceFait.Text = "(" + Nombre1.Text + ")  x  (" + Nombre2.Text + ") = " + Reponse.Text
                ReponseEnonce.Text = "(" + Nombre1.Text + ")  x  (" + Nombre2.Text + ") = " + ReponseOk.Text
            End If
            If Ordre.Text = 3 Then
                EnonceFait.Text = "(" + Nombre1.Text + ")  :  (" + Nombre2.Text + ") = " + Reponse.Text
                ReponseEnonce.Text = "(" + Nombre1.Text + ")  :  (" + Nombre2.Text + ") = " + ReponseOk.Text
            End If


            ' A timeout shows the missed image and the time-out label, locks the answer box and
            ' unlocks the level choice.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 supplies the observation and points, the same pair used for a
            ' wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Time spent is the configured duration (row 0, column 2) minus what remains. Chrono
            ' is 0 here, so "60" gives 60, the full duration.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15-column row: date, user, subject, lesson, level,
            ' operation, encrypted answer, encrypted expected answer, two statements, observation,
            ' time, points, remainder and expected remainder.
            If ListView1.Items.Count = 0 Then

                Dim lvi1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvi1.SubItems.Add(NomUtilisateur.Text)
                lvi1.SubItems.Add(MatiereFait.Text)
                lvi1.SubItems.Add(LessonFait.Text)
                lvi1.SubItems.Add(NiveauFait.Text)
                lvi1.SubItems.Add(OperationFait.Text)

                ' The typed answer is DES-encrypted and Base64-encoded. The Base64 text never
                ' contains "|", so it cannot break the pipe-separated line written to the file.
                Dim reponseByteCoder1 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider()
                DES.Key = key
                DES.IV = key
                Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
                ' TransformFinalBlock pads the input to whole 8-byte blocks, so even an empty
                ' answer yields 8 bytes, which is 12 Base64 characters.
                Dim Buffer As Byte() = DESEncrypter.TransformFinalBlock(reponseByteCoder1, 0, reponseByteCoder1.Length)
                reponseCoder = Convert.ToBase64String(Buffer)
                lvi1.SubItems.Add(reponseCoder)

                Dim reponseOkByteCoder2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES2 As New DESCryptoServiceProvider()
                DES2.Key = key2
                DES2.IV = key2
                Dim DESEncrypter2 As ICryptoTransform = DES2.CreateEncryptor
                Dim Buffer2 As Byte() = DESEncrypter2.TransformFinalBlock(reponseOkByteCoder2, 0, reponseOkByteCoder2.Length)
                reponseOkCoder = Convert.ToBase64String(Buffer2)
                lvi1.SubItems.Add(reponseOkCoder)

                lvi1.SubItems.Add(EnonceFait.Text)
                lvi1.SubItems.Add(ReponseEnonce.Text)
                lvi1.SubItems.Add(Observation.Text)
                lvi1.SubItems.Add(Temps.Text)
                lvi1.SubItems.Add(Point.Text)
                lvi1.SubItems.Add(Reste.Text)
                lvi1.SubItems.Add(ResteOk.Text)

                lvi1 = Nothing
            Else

                Dim lvi11 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvi11.SubItems.Add(NomUtilisateur.Text)
                lvi11.SubItems.Add(MatiereFait.Text)
                lvi11.SubItems.Add(LessonFait.Text)
                lvi11.SubItems.Add(NiveauFait.Text)
                lvi11.SubItems.Add(OperationFait.Text)

                Dim reponseByteCoder11 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New DESCryptoServiceProvider()
                DES1.Key = key1
                DES1.IV = key1
                Dim DESEncrypter1 As ICryptoTransform = DES1.CreateEncryptor
                Dim Buffer1 As Byte() = DESEncrypter1.TransformFinalBlock(reponseByteCoder11, 0, reponseByteCoder11.Length)
                reponseCoder = Convert.ToBase64String(Buffer1)
                lvi11.SubItems.Add(reponseCoder)

                Dim reponseOkByteCoder12 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key12 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES12 As New DESCryptoServiceProvider()
                DES12.Key = key12
                DES12.IV = key12
                Dim DESEncrypter12 As ICryptoTransform = DES12.CreateEncryptor
                Dim Buffer12 As Byte() = DESEncrypter12.TransformFinalBlock(reponseOkByteCoder12, 0, reponseOkByteCoder12.Length)
                reponseOkCoder = Convert.ToBase64String(Buffer12)
                lvi11.SubItems.Add(reponseOkCoder)

                lvi11.SubItems.Add(EnonceFait.Text)
                lvi11.SubItems.Add(ReponseEnonce.Text)
                lvi11.SubItems.Add(Observation.Text)
                lvi11.SubItems.Add(Temps.Text)
                lvi11.SubItems.Add(Point.Text)
                lvi11.SubItems.Add(Reste.Text)
                lvi11.SubItems.Add(ResteOk.Text)

                lvi11 = Nothing
            End If

            ' Clearing the fields makes the next row start blank. Chrono is not reset here; it
            ' stays at 0 until a new operation restarts it.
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

            ' The whole history file is rewritten from ListView1 rather than appended to, so the
            ' file always mirrors the list.
            Dim r2 As New StreamWriter(textfile1)
            For Each element As ListViewItem In ListView1.Items
                ' This assumes every row has at least 15 columns. A shorter row, such as one
                ' loaded from a line with fewer fields, raises an index exception here.
                r2.WriteLine(element.Text + "|" + element.SubItems(1).Text + "|" + element.SubItems(2).Text + "|" + element.SubItems(3).Text +
                             "|" + element.SubItems(4).Text + "|" + element.SubItems(5).Text + "|" + element.SubItems(6).Text +
                             "|" + element.SubItems(7).Text + "|" + element.SubItems(8).Text + "|" + element.SubItems(9).Text +
                             "|" + element.SubItems(10).Text + "|" + element.SubItems(11).Text + "|" + element.SubItems(12).Text +
                             "|" + element.SubItems(13).Text + "|" + element.SubItems(14).Text)
            Next
            r2.Close()


            ' Only a new operation can follow. The answer button was re-enabled when the clears
            ' above changed Reponse, so it is disabled again here.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to these four controls enables the answer button, including changes made by code
    ''' such as clearing Reponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TamponOk.TextChanged, Nombre3.TextChanged, Ordre.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
