Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Timer1 tick and lowers Chrono by one. When it reaches zero, the handler marks
    ''' the question as missed, appends a record to ListView1 and rewrites textfile1 from every row.
    ''' Chrono must hold a number, because both the subtraction and the comparison with 0 convert
    ''' its text implicitly.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 holds the remark and points for a missed answer. The third column
            ' of row 0 is the countdown start, so Temps is the time used: a start of 60 with
            ' Chrono at 0 gives 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' The expected answer is the stored value followed by the target unit, so 4000 and g
            ' give 4000g.
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            ' All three level branches build the same two statements, so a change to one should be
            ' copied to the others.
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


            ' Both branches add the same fifteen-column row. The Count check does not change its
            ' layout.
            If ListView1.Items.Count = 0 Then
                Dim lst As ListViewItem
                lst = ListView1.Items.Add(DateDuJour.Text)
                lst.SubItems.Add(NomUtilisateur.Text)
                lst.SubItems.Add(MatiereFait.Text)
                lst.SubItems.Add(LessonFait.Text)
                lst.SubItems.Add(NiveauFait.Text)
                lst.SubItems.Add(OperationFait.Text)

                Dim bytes As Byte()
                Dim encode, PassWord As Byte()
                Dim DES As New DESCryptoServiceProvider
                Dim desEncrypt As ICryptoTransform

                ' The pupil's answer is DES-encrypted and stored as Base64 in column 6. The key
                ' literal also serves as the IV. DES needs exactly 8 key bytes, so a literal of
                ' another UTF-8 length makes the Key assignment throw.
                bytes = Encoding.UTF8.GetBytes(Reponse.Text)
                PassWord = Encoding.UTF8.GetBytes("abcde123")

                DES.Key = PassWord
                DES.IV = PassWord
                desEncrypt = DES.CreateEncryptor()
                encode = desEncrypt.TransformFinalBlock(bytes, 0, bytes.Length)
                reponseCoder = Convert.ToBase64String(encode)
                lst.SubItems.Add(reponseCoder)

                Dim bytesOk As Byte()
                Dim encodeOk, keyOk As Byte()
                Dim DESOk As New DESCryptoServiceProvider
                Dim desEncryptOk As ICryptoTransform

                ' The expected answer goes through the same encryption into column 7, so one key
                ' decodes both columns.
                bytesOk = Encoding.UTF8.GetBytes(ReponseOk.Text)

                keyOk = Encoding.UTF8.GetBytes("abcde123")

                DESOk.Key = keyOk
                DESOk.IV = keyOk
                desEncryptOk = DESOk.CreateEncryptor()
                encodeOk = desEncryptOk.TransformFinalBlock(bytesOk, 0, bytesOk.Length)
                reponseOkCoder = Convert.ToBase64String(encodeOk)
                lst.SubItems.Add(reponseOkCoder)

                ' Columns 8 to 14 hold the statement typed, the correct statement, the remark, the
                ' time, the points and the two second-answer fields. The writer below reads
                ' subitems up to 14 and depends on this count.
                lst.SubItems.Add(EnonceFait.Text)
                lst.SubItems.Add(ReponseEnonce.Text)
                lst.SubItems.Add(Observation.Text)
                lst.SubItems.Add(Temps.Text)
                lst.SubItems.Add(Point.Text)
                lst.SubItems.Add(Reponse2.Text)
                lst.SubItems.Add(Reponse2Ok.Text)
                lst = Nothing
            Else
                Dim lst1 As ListViewItem

                lst1 = ListView1.Items.Add(DateDuJour.Text)
                lst1.SubItems.Add(NomUtilisateur.Text)
                lst1.SubItems.Add(MatiereFait.Text)
                lst1.SubItems.Add(LessonFait.Text)
                lst1.SubItems.Add(NiveauFait.Text)
                lst1.SubItems.Add(OperationFait.Text)

                Dim bytes As Byte()
                Dim encode, PassWord As Byte()
                Dim DES As New DESCryptoServiceProvider
                Dim desEncrypt As ICryptoTransform

                bytes = Encoding.UTF8.GetBytes(Reponse.Text)
                PassWord = Encoding.UTF8.GetBytes("abcde123")

                DES.Key = PassWord
                DES.IV = PassWord
                desEncrypt = DES.CreateEncryptor()
                encode = desEncrypt.TransformFinalBlock(bytes, 0, bytes.Length)
                reponseCoder = Convert.ToBase64String(encode)
                lst1.SubItems.Add(reponseCoder)

                Dim bytesOk As Byte()
                Dim encodeOk, keyOk As Byte()
                Dim DESOk As New DESCryptoServiceProvider
                Dim desEncryptOk As ICryptoTransform

                bytesOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyOk = Encoding.UTF8.GetBytes("abcde123")

                DESOk.Key = keyOk
                DESOk.IV = keyOk
                desEncryptOk = DESOk.CreateEncryptor()
                encodeOk = desEncryptOk.TransformFinalBlock(bytesOk, 0, bytesOk.Length)
                reponseOkCoder = Convert.ToBase64String(encodeOk)
                lst1.SubItems.Add(reponseOkCoder)

                lst1.SubItems.Add(EnonceFait.Text)
                lst1.SubItems.Add(ReponseEnonce.Text)
                lst1.SubItems.Add(Observation.Text)
                lst1.SubItems.Add(Temps.Text)
                lst1.SubItems.Add(Point.Text)
                lst1.SubItems.Add(Reponse2.Text)
                lst1.SubItems.Add(Reponse2Ok.Text)
                lst1 = Nothing
            End If

            ' The fields are cleared only after the row has captured them. Clearing them first
            ' would record empty values.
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

            Dim MySValeur As StreamWriter
            ' A StreamWriter opened on a path overwrites the file, so each save rewrites the whole
            ' history from ListView1, one pipe-separated line per row.
            MySValeur = New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                MySValeur.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
            Next
            MySValeur.Close()
            ' BtnOperation is re-enabled so the next question can be asked. NiveauFait was already
            ' re-enabled above.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse's text enables the check button, including a change made by code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
