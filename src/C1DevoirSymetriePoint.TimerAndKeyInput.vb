Imports System.IO
Imports System.Security.Cryptography

Partial Public Class C1DevoirSymetriePoint
    Inherits System.Windows.Forms.Form

    Dim d As Integer
    ''' <summary>
    ''' Holds ListView4 row 1 after a timeout. The failure observation and points are read from that
    ''' same row.
    ''' </summary>
    Dim item4 As ListViewItem

    ''' <summary>
    ''' Counts Chrono down by one on each tick. When it reaches 0, the question is graded as failed
    ''' for lack of time and the same 15-column record as BtnReponse_Click is appended. The inputs
    ''' are then cleared, textfile1 is rewritten and the user can ask for the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text: "3" becomes
        ' "2".
        Chrono.Text -= 1
        ' This is a numeric comparison, so "0" matches. The block runs once, because the timer is
        ' stopped on the next line.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer is revealed. When k is 0, it is also copied, with the typed
            ' answer, into the statement fields stored in clear text.
            ReponseOk.Text = Tampon1Ok.Text
            If k = 0 Then
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            item4 = ListView4.Items.Item(1)
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            ' Chrono is 0 here, so the elapsed time equals the full start value: a start of 60
            ' stores 60.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            If ListView1.Items.Count = 0 Then
                ' The column order must stay aligned with the 15 fields written at the end. The
                ' encryption matches BtnReponse_Click, so both kinds of record decode the same
                ' way.
                Dim item1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item1.SubItems.Add(NomUtilisateur.Text)
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)
                Dim bytesReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The same 8 bytes serve as both DES key and IV, and the Base64 result keeps '|'
                ' out of the record.
                Dim bytesToBeEncrypted As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objdesEncryptor As New DESCryptoServiceProvider
                objdesEncryptor.Key = bytesToBeEncrypted
                objdesEncryptor.IV = bytesToBeEncrypted
                Dim EncrcryptorObj As ICryptoTransform = objdesEncryptor.CreateEncryptor
                Dim EncryptedValue As Byte() = EncrcryptorObj.TransformFinalBlock(bytesReponse, 0, bytesReponse.Length)
                reponseCoder = Convert.ToBase64String(EncryptedValue)
                item1.SubItems.Add(reponseCoder)
                Dim bytesReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim bytesToBeEncrypted1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objdesEncryptor1 As New DESCryptoServiceProvider
                objdesEncryptor1.Key = bytesToBeEncrypted1
                objdesEncryptor1.IV = bytesToBeEncrypted1
                Dim EncrcryptorObj1 As ICryptoTransform = objdesEncryptor1.CreateEncryptor
                Dim EncryptedValue1 As Byte() = EncrcryptorObj1.TransformFinalBlock(bytesReponseOk, 0, bytesReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(EncryptedValue1)
                item1.SubItems.Add(reponseOkCoder)
                item1.SubItems.Add(EnonceFait.Text)
                item1.SubItems.Add(ReponseEnonce.Text)
                item1.SubItems.Add(Observation.Text)
                item1.SubItems.Add(Temps.Text)
                item1.SubItems.Add(Point.Text)
                item1.SubItems.Add(Reste.Text)
                item1.SubItems.Add(ResteOk.Text)
                item1 = Nothing
            Else
                ' Builds the same record as the branch above, for when ListView1 already holds
                ' rows.
                Dim item1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item1.SubItems.Add(NomUtilisateur.Text)
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)
                Dim bytesReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim bytesToBeEncrypted As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objdesEncryptor As New DESCryptoServiceProvider
                objdesEncryptor.Key = bytesToBeEncrypted
                objdesEncryptor.IV = bytesToBeEncrypted
                Dim EncrcryptorObj As ICryptoTransform = objdesEncryptor.CreateEncryptor
                Dim EncryptedValue As Byte() = EncrcryptorObj.TransformFinalBlock(bytesReponse, 0, bytesReponse.Length)
                reponseCoder = Convert.ToBase64String(EncryptedValue)
                item1.SubItems.Add(reponseCoder)
                Dim bytesReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim bytesToBeEncrypted1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objdesEncryptor1 As New DESCryptoServiceProvider
                objdesEncryptor1.Key = bytesToBeEncrypted1
                objdesEncryptor1.IV = bytesToBeEncrypted1
                Dim EncrcryptorObj1 As ICryptoTransform = objdesEncryptor1.CreateEncryptor
                Dim EncryptedValue1 As Byte() = EncrcryptorObj1.TransformFinalBlock(bytesReponseOk, 0, bytesReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(EncryptedValue1)
                item1.SubItems.Add(reponseOkCoder)
                item1.SubItems.Add(EnonceFait.Text)
                item1.SubItems.Add(ReponseEnonce.Text)
                item1.SubItems.Add(Observation.Text)
                item1.SubItems.Add(Temps.Text)
                item1.SubItems.Add(Point.Text)
                item1.SubItems.Add(Reste.Text)
                item1.SubItems.Add(ResteOk.Text)
                item1 = Nothing
            End If

            DateDuJour.Text = DateTime.Now()
            NomUtilisateur.Text = Identification.Login.Text
            ' Clearing Reponse raises Reponse_TextChanged and enables BtnReponse. The button is
            ' disabled again after the file has been written.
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
            'enregistrement des résultats de la liste dans le fichier :
            Dim sw As StreamWriter = New StreamWriter(textfile1)
            ' Rewrites textfile1 with every row of ListView1, one '|'-joined line of 15 fields per
            ' row.
            For Each item1 As ListViewItem In ListView1.Items
                sw.WriteLine(item1.Text & "|" & item1.SubItems.Item(1).Text & "|" & item1.SubItems.Item(2).Text & "|" & item1.SubItems.Item(3).Text & "|" & item1.SubItems.Item(4).Text & "|" & item1.SubItems.Item(5).Text & "|" & item1.SubItems.Item(6).Text & "|" & item1.SubItems.Item(7).Text & "|" & item1.SubItems.Item(8).Text & "|" & item1.SubItems.Item(9).Text & "|" & item1.SubItems.Item(10).Text & "|" & item1.SubItems.Item(11).Text & "|" & item1.SubItems.Item(12).Text & "|" & item1.SubItems.Item(13).Text & "|" & item1.SubItems.Item(14).Text)
            Next
            sw.Close()
            BtnReponse.Enabled = False
            ' Only from this point can BtnOperation_Click start a new question.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box or to the three angle boxes enables BtnReponse. This includes
    ''' changes made by code, such as clearing Reponse after a record is saved.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
