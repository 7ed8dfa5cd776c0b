Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirAngle
    Inherits System.Windows.Forms.Form

    Dim item4 As ListViewItem

    ''' <summary>
    ''' Runs on each tick of Timer1, which BtnOperation_Click starts. Chrono holds the remaining
    ''' count as text. Subtracting 1 converts it to a number and back. When it reaches 0 the problem
    ''' times out: the expected answer and worked solution are filled in, a row is added to
    ''' ListView1, the fields are reset and the whole list is rewritten to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' The text is compared as a number. The timer is stopped first so the timeout work below
        ' runs once per problem.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Indice1 to Indice4 hold the random choices made in BtnOperation_Click, and the angle
            ' fields still hold that problem's values. Indice1 selects the figure; the other index
            ' selects the asked angle. Indice2 matters only when Indice1 is 0, Indice3 only when
            ' it is 1, and Indice4 only when it is 2, so exactly one branch matches.
            If Indice1.Text = 0 And Indice2.Text = 0 Then
                ' ReponseOk stays empty while the problem is open and gets the expected answer
                ' only on timeout. EnonceFait keeps whatever the pupil typed, which may be empty.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ' For example, angleB 35 and ReponseOk "55°" give "L'angle C vaut : 90° - 35° =
                ' 55°".
                ReponseEnonce.Text = ("L'angle C vaut : " & 90 & "° - " & angleB & "° = " & ReponseOk.Text)
            End If
            If Indice1.Text = 0 And Indice2.Text = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("L'angle B vaut : " & 90 & "° - " & angleC & "° = " & ReponseOk.Text)
            End If
            If Indice1.Text = 1 And Indice3.Text = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ' For example, angleA 40 and angleB 25 give "L'angle C vaut : 180° - (40° + 25°)
                ' = 115°".
                ReponseEnonce.Text = ("L'angle C vaut : " & 180 & "° - (" & angleA & "° + " & angleB & "°)  = " & ReponseOk.Text)
            End If
            If Indice1.Text = 1 And Indice3.Text = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("L'angle B vaut : " & 180 & "° - (" & angleA & "° + " & angleC & "°)  = " & ReponseOk.Text)
            End If
            If Indice1.Text = 1 And Indice3.Text = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("L'angle A vaut : " & 180 & "° - (" & angleB & "° + " & angleC & "°)  = " & ReponseOk.Text)
            End If
            If Indice1.Text = 2 And Indice4.Text = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("Mes(CAE) =  " & angleBAE & "° - " & angleBAC & "°  = " & ReponseOk.Text)
            End If
            If Indice1.Text = 2 And Indice4.Text = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("Mes(BAE) =  " & angleBAC & "° + " & angleCAE & "°  = " & ReponseOk.Text)
            End If
            If Indice1.Text = 2 And Indice4.Text = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ' For example, BAE 65, BAC 20 and DAE 30 give "Mes(CAD) =  65° - (20° + 30°) =
                ' 15°".
                ReponseEnonce.Text = ("Mes(CAD) =  " & angleBAE & "° - (" & angleBAC & "° + " & angleDAE & "°) = " & ReponseOk.Text)
            End If
            If Indice1.Text = 2 And Indice4.Text = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("Mes(BAE) =  " & angleBAC & "° + " & angleCAD & "° + " & angleDAE & "° = " & ReponseOk.Text)
            End If
            If Indice1.Text = 2 And Indice4.Text = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ("Mes(DAE) =  " & angleBAE & "° - (" & angleCAD & "° + " & angleBAC & "°) = " & ReponseOk.Text)
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' The answer box is locked and the level choice unlocked, since the problem is over.
            NiveauFait.Enabled = True

            item4 = ListView4.Items(1)
            ' Row 1 of ListView4 supplies the observation and points recorded for a timed-out
            ' problem; row 0 supplies the countdown start.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time used is the start value minus what is left, converted to numbers. Chrono is 0
            ' here, so a start of 60 logs 60.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)

            ' Both branches build the same 15-column row: the date, then 14 sub-items. The write
            ' loop below reads sub-items 1 to 14, so every row in ListView1 needs all of them.
            If ListView1.Items.Count = 0 Then

                Dim Item As ListViewItem
                Item = ListView1.Items.Add(DateDuJour.Text)
                Item.SubItems.Add(NomUtilisateur.Text)
                Item.SubItems.Add(MatiereFait.Text)
                Item.SubItems.Add(LessonFait.Text)
                Item.SubItems.Add(NiveauFait.Text)
                Item.SubItems.Add(OperationFait.Text)
                Dim reponseCoderOctets As Byte()
                ' The pupil's answer is turned into UTF-8 bytes before encryption. The degree sign
                ' takes two bytes, so "55°" is 4 bytes.
                reponseCoderOctets = Encoding.UTF8.GetBytes(Reponse.Text)
                'coder et decouder 
                Dim keyCoderOctets1 As Byte()
                keyCoderOctets1 = Encoding.UTF8.GetBytes("abcde123")


                ' clé de 8 octets
                Dim tdes As New DESCryptoServiceProvider()
                tdes.Key = keyCoderOctets1
                ' 8 octets aussi
                tdes.IV = keyCoderOctets1

                Dim crypto As ICryptoTransform
                crypto = tdes.CreateEncryptor()
                Dim reponseCoderOctets1 As Byte()
                ' TransformFinalBlock uses DES's default CBC mode and PKCS7 padding, so output is
                ' always a whole number of 8-byte blocks. "55°" pads to 8 bytes, and an empty
                ' answer still yields one full padding block.
                reponseCoderOctets1 = crypto.TransformFinalBlock(reponseCoderOctets, 0, reponseCoderOctets.Length)
                ' Base64 makes the bytes storable as text; 8 bytes become 12 characters. Its
                ' alphabet has no "|", so the separator used in the file cannot appear in these
                ' columns.
                reponseCoder = System.Convert.ToBase64String(reponseCoderOctets1)
                Item.SubItems.Add(reponseCoder)

                Dim reponseOkCoderOctets As Byte()
                ' The expected answer is encrypted the same way, with the same key and IV, so
                ' equal texts give equal Base64 strings.
                reponseOkCoderOctets = Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' clé de 8 octets
                Dim keyCoderOctets As Byte()
                keyCoderOctets = Encoding.UTF8.GetBytes("abcde123")


                ' clé de 8 octets
                Dim tdes1 As New DESCryptoServiceProvider()
                tdes1.Key = keyCoderOctets
                ' 8 octets aussi
                tdes1.IV = keyCoderOctets

                Dim crypto2 As ICryptoTransform
                crypto2 = tdes1.CreateEncryptor()
                Dim reponseOkCoderOctets1 As Byte()
                reponseOkCoderOctets1 = crypto2.TransformFinalBlock(reponseOkCoderOctets, 0, reponseOkCoderOctets.Length)
                reponseOkCoder = System.Convert.ToBase64String(reponseOkCoderOctets1)
                Item.SubItems.Add(reponseOkCoder)
                Item.SubItems.Add(EnonceFait.Text)
                Item.SubItems.Add(ReponseEnonce.Text)
                Item.SubItems.Add(Observation.Text)
                Item.SubItems.Add(Temps.Text)
                Item.SubItems.Add(Point.Text)
                Item.SubItems.Add(Reste.Text)
                Item.SubItems.Add(ResteOk.Text)

                Item = Nothing
            Else

                Dim Item As ListViewItem
                Item = ListView1.Items.Add(DateDuJour.Text)
                Item.SubItems.Add(NomUtilisateur.Text)
                Item.SubItems.Add(MatiereFait.Text)
                Item.SubItems.Add(LessonFait.Text)
                Item.SubItems.Add(NiveauFait.Text)
                Item.SubItems.Add(OperationFait.Text)

                Dim reponseCoderOctets2 As Byte()
                reponseCoderOctets2 = Encoding.UTF8.GetBytes(Reponse.Text)
                'coder et decouder 

                Dim keyCoderOctets3 As Byte()
                keyCoderOctets3 = Encoding.UTF8.GetBytes("abcde123")


                ' clé de 8 octets
                Dim tdes2 As New DESCryptoServiceProvider()
                tdes2.Key = keyCoderOctets3
                ' 8 octets aussi
                tdes2.IV = keyCoderOctets3

                Dim crypto4 As ICryptoTransform
                crypto4 = tdes2.CreateEncryptor()
                Dim reponseCoderOctets3 As Byte()
                reponseCoderOctets3 = crypto4.TransformFinalBlock(reponseCoderOctets2, 0, reponseCoderOctets2.Length)
                reponseCoder = System.Convert.ToBase64String(reponseCoderOctets3)
                Item.SubItems.Add(reponseCoder)

                Dim reponseOkCoderOctets2 As Byte()
                reponseOkCoderOctets2 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' clé de 8 octets
                Dim keyCoderOctets2 As Byte()
                keyCoderOctets2 = Encoding.UTF8.GetBytes("abcde123")


                ' clé de 8 octets
                Dim tdes3 As New DESCryptoServiceProvider()
                tdes3.Key = keyCoderOctets2
                ' 8 octets aussi
                tdes3.IV = keyCoderOctets2

                Dim crypto5 As ICryptoTransform
                crypto5 = tdes3.CreateEncryptor()
                Dim reponseOkCoderOctets3 As Byte()
                reponseOkCoderOctets3 = crypto5.TransformFinalBlock(reponseOkCoderOctets2, 0, reponseOkCoderOctets2.Length)
                reponseOkCoder = System.Convert.ToBase64String(reponseOkCoderOctets3)
                Item.SubItems.Add(reponseOkCoder)

                Item.SubItems.Add(EnonceFait.Text)
                Item.SubItems.Add(ReponseEnonce.Text)
                Item.SubItems.Add(Observation.Text)
                Item.SubItems.Add(Temps.Text)
                Item.SubItems.Add(Point.Text)
                Item.SubItems.Add(Reste.Text)
                Item.SubItems.Add(ResteOk.Text)

                Item = Nothing

            End If

            ' The fields are reset after the row is built. The date and user name are refreshed
            ' for the next logged row, and the user name comes from the Login box of the
            ' Identification form.
            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse can raise Reponse_TextChanged, which enables BtnReponse. Disabling
            ' it later in this method must stay after this line.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' The StreamWriter opens textfile1 without append, so each timeout rewrites the whole
            ' file from the list. Each row is one line of 15 fields joined by "|".
            Dim trace As New StreamWriter(textfile1)
            Dim Item1 As ListViewItem
            For Each Item1 In ListView1.Items
                trace.WriteLine(Item1.Text & "|" & Item1.SubItems(1).Text & "|" & Item1.SubItems(2).Text & "|" & Item1.SubItems(3).Text & "|" & Item1.SubItems(4).Text & "|" & Item1.SubItems(5).Text & "|" & Item1.SubItems(6).Text & "|" & Item1.SubItems(7).Text & "|" & Item1.SubItems(8).Text & "|" & Item1.SubItems(9).Text & "|" & Item1.SubItems(10).Text & "|" & Item1.SubItems(11).Text & "|" & Item1.SubItems(12).Text & "|" & Item1.SubItems(13).Text & "|" & Item1.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines; before that the file may be incomplete.
            trace.Close()

            BtnReponse.Enabled = False
            ' Only a new problem can be started now.
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Fires on any change to the pupil's answer, the angle boxes or the index boxes.
    ''' BtnOperation_Click sets the index boxes, which can enable BtnReponse before that method
    ''' disables it again. TextChanged fires only when the text actually differs.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, AnglesB2.TextChanged, AnglesA2.TextChanged, AnglesC2.TextChanged, Indice1.TextChanged, Indice2.TextChanged, Indice3.TextChanged, Indice4.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
