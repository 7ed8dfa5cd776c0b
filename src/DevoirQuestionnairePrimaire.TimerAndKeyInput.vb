Imports System.IO
Imports System.Security.Cryptography

Partial Public Class DevoirQuestionnairePrimaire
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''Cryptage de la reponse et reponseOk '''''''''''''
    Dim d As Integer

    ''' <summary>
    ''' Each tick lowers the count in Chrono by one. When it reaches 0 the timer stops, the current
    ''' entry is stored as a new row of ListView1, and the whole list is written to textfile1.
    ''' Chrono.Text goes through a number and back on every tick, so "30" becomes "29" and the text
    ''' must stay numeric.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1

        ' Only the exact value 0 closes the entry. A count that starts at 0 or below moves on to
        ' negative values and never meets this test.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' ReponseOk takes the text of Tampon1Ok. EnonceFait then takes Reponse and
            ' ReponseEnonce takes ReponseOk, so the row built below holds both texts in plain and
            ' in encrypted form.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' These lines read the second row of ListView4 and the third column of its first row.
            ' ListView4 must therefore hold at least two rows, with at least three columns in the
            ' first.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 at this point, so Temps equals the first-row value itself: "45" gives
            ' 45.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Both branches build the same fifteen-column row, so a change to the row layout must
            ' be made in both.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim tampon32, tamponOk32 As Byte()
                    Dim tampon64, tamponOk64 As String
                    Dim sDesKey As String
                    Dim DESprovider, DESprovider1 As DESCryptoServiceProvider
                    Dim encryptor As ICryptoTransform
                    Dim encryptor1 As ICryptoTransform
                    Dim x, y As Byte()

                    tampon64 = Reponse.Text
                    tamponOk64 = ReponseOk.Text

                    tampon32 = System.Text.Encoding.UTF8.GetBytes(tampon64)
                    tamponOk32 = System.Text.Encoding.UTF8.GetBytes(tamponOk64)

                    Dim key(7) As Byte
                    sDesKey = "abcde123"
                    ' DES takes an 8-byte key and IV. This text yields 8 UTF-8 bytes, which serve
                    ' as both.
                    key = System.Text.Encoding.UTF8.GetBytes(sDesKey)

                    DESprovider = New DESCryptoServiceProvider
                    DESprovider1 = New DESCryptoServiceProvider

                    DESprovider.Key = key
                    DESprovider.IV = key
                    encryptor = DESprovider.CreateEncryptor

                    DESprovider1.Key = key
                    DESprovider1.IV = key
                    encryptor1 = DESprovider1.CreateEncryptor

                    ' The two transforms share key and IV and use the provider's default CBC mode
                    ' with PKCS7 padding, so equal texts give equal Base64 output. A 5-byte text
                    ' pads to one 8-byte block and comes out as 12 Base64 characters.
                    x = encryptor1.TransformFinalBlock(tampon32, 0, tampon32.Length)
                    reponseCoder = Convert.ToBase64String(x)

                    y = encryptor.TransformFinalBlock(tamponOk32, 0, tamponOk32.Length)
                    reponseOkCoder = Convert.ToBase64String(y)

                    ' Columns 6 and 7 hold the encrypted Reponse and ReponseOk texts, 8 and 9 hold
                    ' EnonceFait and ReponseEnonce, and 10 to 14 hold Observation, Temps, Point,
                    ' Reste and ResteOk. The save loop below reads exactly columns 0 to 14.
                    .SubItems.Add(reponseCoder)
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

                    Dim tampon32, tamponOk32 As Byte()
                    Dim tampon64, tamponOk64 As String
                    Dim sDesKey As String
                    Dim DESprovider, DESprovider1 As DESCryptoServiceProvider
                    Dim encryptor As ICryptoTransform
                    Dim encryptor1 As ICryptoTransform
                    Dim x, y As Byte()

                    tampon64 = Reponse.Text
                    tamponOk64 = ReponseOk.Text

                    tampon32 = System.Text.Encoding.UTF8.GetBytes(tampon64)
                    tamponOk32 = System.Text.Encoding.UTF8.GetBytes(tamponOk64)

                    Dim key(7) As Byte
                    sDesKey = "abcde123"
                    key = System.Text.Encoding.UTF8.GetBytes(sDesKey)

                    DESprovider = New DESCryptoServiceProvider
                    DESprovider1 = New DESCryptoServiceProvider

                    DESprovider.Key = key
                    DESprovider.IV = key
                    encryptor = DESprovider.CreateEncryptor

                    DESprovider1.Key = key
                    DESprovider1.IV = key
                    encryptor1 = DESprovider1.CreateEncryptor

                    x = encryptor1.TransformFinalBlock(tampon32, 0, tampon32.Length)
                    reponseCoder = Convert.ToBase64String(x)

                    y = encryptor.TransformFinalBlock(tamponOk32, 0, tamponOk32.Length)
                    reponseOkCoder = Convert.ToBase64String(y)

                    .SubItems.Add(reponseCoder)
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

            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises its TextChanged event, which enables BtnReponse. BtnReponse
            ' therefore has to be disabled after these resets, as it is further down.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' The StreamWriter replaces the file's contents. Every row of ListView1, old and new,
            ' is written again on each timeout as fifteen fields joined by |.
            Dim fichier_2 As New StreamWriter(textfile1)

            For Each element As ListViewItem In ListView1.Items
                fichier_2.WriteLine(element.Text & "|" & element.SubItems(1).Text & "|" & element.SubItems(2).Text & "|" & element.SubItems(3).Text & "|" & element.SubItems(4).Text & "|" & element.SubItems(5).Text & "|" & element.SubItems(6).Text & "|" & element.SubItems(7).Text & "|" & element.SubItems(8).Text & "|" & element.SubItems(9).Text & "|" & element.SubItems(10).Text & "|" & element.SubItems(11).Text & "|" & element.SubItems(12).Text & "|" & element.SubItems(13).Text & "|" & element.SubItems(14).Text)

            Next

            fichier_2.Close()

            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
