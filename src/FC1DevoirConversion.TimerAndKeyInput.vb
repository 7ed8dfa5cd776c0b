Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text; the subtraction converts it to a number and stores the
        ' result back as text, so "30" becomes "29".
        Chrono.Text -= 1

        ' This numeric comparison with 0 is the only way into the closing block, and the first
        ' thing the block does is stop the timer, so it runs once per question.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 supplies the observation and the points. This is the same row
            ' used for a wrong answer, so running out of time is scored as a failure.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Row 0, column 2 of ListView4 is the starting count, so the elapsed time is the start
            ' minus what remains. At timeout the remainder is 0, so a start of 30 gives Temps 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both operands are strings, so + joins them as text: Tampon1Ok "12" and Nombre2 "5"
            ' give "125", not 17.
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            ' Levels 0, 1 and 2 build the same two statements. Any other selected index leaves
            ' EnonceFait and ReponseEnonce unchanged.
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


            ' Both branches append an identical row, so the count check does not change what is
            ' stored.
            If ListView1.Items.Count = 0 Then

                ' The row gets 15 cells in a fixed order: date, user, subject, lesson, level,
                ' operation, encrypted answer, encrypted expected answer, the two statements,
                ' observation, time, points, Reponse2 and Reponse2Ok. The file writer below reads
                ' cells 0 to 14 by position, so the two must stay in step.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ' The typed answer is DES-encrypted using the same 8-byte UTF-8 string as both
                    ' key and IV. The result is stored as Base64, which uses only letters, digits,
                    ' +, / and =, so it never contains the | separator used in the file.
                    Dim ReponseCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim cleCodeDeCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim fournisseurCrypto As New System.Security.Cryptography.DESCryptoServiceProvider()
                    fournisseurCrypto.Key() = cleCodeDeCodeEnBytes
                    fournisseurCrypto.IV() = cleCodeDeCodeEnBytes
                    Dim transformation As System.Security.Cryptography.ICryptoTransform = fournisseurCrypto.CreateEncryptor()

                    ' TransformFinalBlock pads and encrypts in one call. With the default PKCS7
                    ' padding, even an empty answer yields one 8-byte block.
                    Dim Coder() As Byte = transformation.TransformFinalBlock(ReponseCodeEnBytes, 0, ReponseCodeEnBytes.Length)
                    reponseCoder = Convert.ToBase64String(Coder)

                    .SubItems.Add(reponseCoder)

                    ' The expected answer goes through the same key and IV, so equal plain texts
                    ' produce equal Base64 strings.
                    Dim Reponse2OkCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                    Dim cleDeCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim fournisseurDeCryptographeEnPhaseDeLecture As New System.Security.Cryptography.DESCryptoServiceProvider()
                    fournisseurDeCryptographeEnPhaseDeLecture.Key() = cleDeCodeEnBytes
                    fournisseurDeCryptographeEnPhaseDeLecture.IV() = cleDeCodeEnBytes
                    Dim transformation2 As ICryptoTransform = fournisseurDeCryptographeEnPhaseDeLecture.CreateEncryptor()

                    Dim Coder2() As Byte = transformation2.TransformFinalBlock(Reponse2OkCodeEnBytes, 0, Reponse2OkCodeEnBytes.Length)
                    reponseOkCoder = Convert.ToBase64String(Coder2)

                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With

            Else
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim ReponseCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim cleCodeDeCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim fournisseurCrypto As New System.Security.Cryptography.DESCryptoServiceProvider()
                    fournisseurCrypto.Key() = cleCodeDeCodeEnBytes
                    fournisseurCrypto.IV() = cleCodeDeCodeEnBytes
                    Dim transformation As System.Security.Cryptography.ICryptoTransform = fournisseurCrypto.CreateEncryptor()

                    Dim Coder() As Byte = transformation.TransformFinalBlock(ReponseCodeEnBytes, 0, ReponseCodeEnBytes.Length)
                    reponseCoder = Convert.ToBase64String(Coder)

                    .SubItems.Add(reponseCoder)

                    Dim Reponse2OkCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                    Dim cleDeCodeEnBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim fournisseurDeCryptographeEnPhaseDeLecture As New System.Security.Cryptography.DESCryptoServiceProvider()
                    fournisseurDeCryptographeEnPhaseDeLecture.Key() = cleDeCodeEnBytes
                    fournisseurDeCryptographeEnPhaseDeLecture.IV() = cleDeCodeEnBytes
                    Dim transformation2 As ICryptoTransform = fournisseurDeCryptographeEnPhaseDeLecture.CreateEncryptor()

                    Dim Coder2() As Byte = transformation2.TransformFinalBlock(Reponse2OkCodeEnBytes, 0, Reponse2OkCodeEnBytes.Length)
                    reponseOkCoder = Convert.ToBase64String(Coder2)

                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With

            End If
            ' Clearing comes after the row is stored, because the row copies these control texts;
            ' clearing earlier would store empty cells.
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
            ' Opening a StreamWriter on a path overwrites the file. textfile1 is therefore rebuilt
            ' from all ListView1 rows each time, not appended to.
            Dim wFichier As StreamWriter
            wFichier = New System.IO.StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                ' Each row needs at least 15 cells. A row loaded from a line with fewer fields
                ' makes SubItems(14) throw.
                wFichier.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            wFichier.Close()
            ' This comes after Reponse is cleared, because clearing it raises Reponse_TextChanged,
            ' which would otherwise leave the button enabled.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box text enables the submit button, including a change made by
    ''' code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
