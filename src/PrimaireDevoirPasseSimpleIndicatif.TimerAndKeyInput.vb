Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends a timed question round when the countdown in Chrono reaches zero. It completes the
    ''' sentence around the blank twice, once with the student's answer and once with the expected
    ''' one, using the columns chosen by the selected level. It marks the round as a time-out miss,
    ''' appends an encrypted 15-column record to ListView1 and rewrites textfile1 from the whole
    ''' list. Any edit to Reponse enables BtnReponse; the tick handler disables it again after
    ''' clearing the fields, so the next round can only start through BtnOperation.
    ''' </summary>
    Dim d As Integer

    ''' <summary>
    ''' Runs once per Timer1 interval; Chrono.Text holds the remaining count as text, and the round
    ''' is only closed on the tick that brings it to exactly zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Late-bound arithmetic converts the text to a number, subtracts 1 and stores the result
        ' back as text, so "30" becomes "29"; non-numeric text makes the conversion throw.
        Chrono.Text -= 1

        If Chrono.Text = 0 Then

            Timer1.Stop()

            ' Each level index picks the pair of question columns around the blank: 0 uses columns
            ' 1 and 3, 1 uses 5 and 7, and so on up to 4 with 17 and 19. An index outside 0 to 4
            ' matches none of the five blocks, which leaves ReponseOk and both sentences as they
            ' were.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
            End If

            ' A time-out is recorded as a miss: the failure image and the time-out label appear
            ' and the success pair is hidden.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation and points given for a missed round.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Row 0, column 2 is the time limit and Chrono is 0 at this point, so the time taken
            ' is always the full limit, e.g. "30" minus "0" gives 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            ' Both branches append the same row, the date plus 14 sub-items, whose order must
            ' match the 15 fields written to textfile1 below.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' Each answer is stored as Base64 of DES ciphertext, with the fixed string's
                    ' UTF-8 bytes as both key and IV. The provider pads the text to whole 8-byte
                    ' blocks, so a 5-byte answer gives 8 bytes and 12 Base64 characters, and an
                    ' empty answer still gives one full padded block.
                    Dim byteText1 As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim byteKey1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES1 As New DESCryptoServiceProvider
                    DES1.Key = byteKey1
                    DES1.IV = byteKey1
                    Dim Encryptor1 As ICryptoTransform = DES1.CreateEncryptor
                    Dim EncryptedText1 As Byte() = Encryptor1.TransformFinalBlock(byteText1, 0, byteText1.Length)
                    reponseCoder = Convert.ToBase64String(EncryptedText1)
                    .SubItems.Add(reponseCoder)
                    Dim byteText2 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim byteKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES2 As New DESCryptoServiceProvider
                    DES2.Key = byteKey2
                    DES2.IV = byteKey2
                    Dim Encryptor2 As ICryptoTransform = DES2.CreateEncryptor
                    Dim EncryptedText2 As Byte() = Encryptor2.TransformFinalBlock(byteText2, 0, byteText2.Length)
                    reponseOkCoder = Convert.ToBase64String(EncryptedText2)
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
                    Dim byteText3 As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim byteKey3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES3 As New DESCryptoServiceProvider
                    DES3.Key = byteKey3
                    DES3.IV = byteKey3
                    Dim Encryptor3 As ICryptoTransform = DES3.CreateEncryptor
                    Dim EncryptedText3 As Byte() = Encryptor3.TransformFinalBlock(byteText3, 0, byteText3.Length)
                    reponseCoder = Convert.ToBase64String(EncryptedText3)
                    .SubItems.Add(reponseCoder)
                    Dim byteText4 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim byteKey4 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES4 As New DESCryptoServiceProvider
                    DES4.Key = byteKey4
                    DES4.IV = byteKey4
                    Dim Encryptor4 As ICryptoTransform = DES4.CreateEncryptor
                    Dim EncryptedText4 As Byte() = Encryptor4.TransformFinalBlock(byteText4, 0, byteText4.Length)
                    reponseOkCoder = Convert.ToBase64String(EncryptedText4)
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

            ' The fields are reset only after the row has been built from them; clearing them
            ' first would store empty values.
            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises TextChanged, which enables BtnReponse, so the disable
            ' further down must stay after this line.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""


            ' A StreamWriter opened with only a path overwrites the file, so the whole history in
            ' ListView1 is rewritten as one "|"-separated line of 15 fields per row. A "|" inside
            ' any field would split into an extra column when the line is split again.
            Dim SW As New System.IO.StreamWriter(textfile1)
            For Each item As ListViewItem In Me.ListView1.Items
                SW.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            SW.Close()
            ' Only BtnOperation is left enabled, so the next step has to be a new question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer box enables the answer button, including a change made by code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
