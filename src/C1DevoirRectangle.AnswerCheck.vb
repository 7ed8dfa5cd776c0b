Imports System.Security.Cryptography
Imports System.Text
Imports System.IO


Partial Public Class C1DevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields hold the Base64 form of the last encrypted typed and expected answers and are
    ''' overwritten with each recorded row.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Checks the typed answer for a rectangle question. For the level in NiveauFait it rebuilds
    ''' the statement from Longueur, Largeur or Peri and compares Reponse with the expected text. It
    ''' then stops the countdown and shows success or failure, using ListView4's first or second
    ''' row. Finally it appends a 15-column row to ListView1 with both answers encrypted and
    ''' rewrites textfile1 from the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 0 is the perimeter. With Longueur 8 and Largeur 5, the statement reads "(8m +
            ' 5m) x 2 = " plus the typed answer, after the column 3 prefix; the expected version
            ' uses column 4.
            EnonceFait.Text = QuestionRectangle.SubItems(3).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & Reponse.Text


            ReponseEnonce.Text = QuestionRectangle.SubItems(4).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & ReponseOk.Text


            ' The comparison is exact text, so "26" matches "26" but not " 26" or "26.0".
            If (Reponse.Text = Tampon1Ok.Text) Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True

                ImageRater.Visible = False
                TexteRater.Visible = False

                TempsFini.Visible = False
                Reponse.Enabled = False

                Reponse2.Enabled = False
                ' Only a correct level 0 answer shows Nombre2.
                Nombre2.Visible = True

                ' ListView4's first row supplies the observation and points for a correct answer.
                ' Its third column is the countdown start.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Subtracting text coerces both sides to numbers: a start of 60 with 42 left gives
                ' 18.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If


            If (Reponse.Text <> Tampon1Ok.Text) Then

                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False

                TempsFini.Visible = False
                Reponse.Enabled = False

                Reponse2.Enabled = False

                ' ListView4's second row supplies the failure observation and points.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 is the area. With Longueur 8 and Largeur 5 the statement shows "8m x 5m = "
            ' after the column 6 prefix; the expected version uses column 7.
            EnonceFait.Text = QuestionRectangle.SubItems(6).Text & Longueur & "m x " & Largeur & "m = " & Reponse.Text


            ReponseEnonce.Text = QuestionRectangle.SubItems(7).Text & Longueur & "m x " & Largeur & "m = " & ReponseOk.Text


            If (Reponse.Text = Tampon1Ok.Text) Then

                Timer1.Stop()


                ImageTrouver.Visible = True
                TexteTrouver.Visible = True

                ImageRater.Visible = False
                TexteRater.Visible = False

                TempsFini.Visible = False
                Reponse.Enabled = False

                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If


            If (Reponse.Text <> Tampon1Ok.Text) Then

                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False

                TempsFini.Visible = False
                Reponse.Enabled = False

                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 recovers the width from the perimeter. With Peri 26 and Longueur 8 it shows
            ' "(26m/2) - 8m = ", for which the expected answer is 5.
            EnonceFait.Text = QuestionRectangle.SubItems(10).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & Reponse.Text


            ReponseEnonce.Text = QuestionRectangle.SubItems(11).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & ReponseOk.Text


            ' ReponseOk was just set from Tampon1Ok, so this is the same test the other levels
            ' make.
            If (Reponse.Text = ReponseOk.Text) Then

                Timer1.Stop()


                ImageTrouver.Visible = True
                TexteTrouver.Visible = True

                ImageRater.Visible = False
                TexteRater.Visible = False

                TempsFini.Visible = False
                Reponse.Enabled = False

                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If (Reponse.Text <> ReponseOk.Text) Then

                Timer1.Stop()

                ImageRater.Visible = True
                TexteTrouver.Visible = False

                ImageTrouver.Visible = False
                TexteRater.Visible = True

                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        ' Runs for every level, including when nothing is selected. This is where BtnOperation and
        ' NiveauFait become usable again.
        If Reponse.Text = ReponseOk.Text Then


            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            ImageRater.Visible = False
            TexteRater.Visible = False

            TempsFini.Visible = False
            Reponse.Enabled = False


            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

        End If


        If Reponse.Text <> ReponseOk.Text Then

            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            TempsFini.Visible = False

            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            Reponse.Enabled = False

        End If


        ' Both branches build the same row. The date is the row text, followed by user, subject,
        ' lesson, level and operation. Then come the two encrypted answers, both statements,
        ' observation, time, points, Reponse2 and Reponse2Ok.
        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)


            Dim clearBytes As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' Key and IV share one 8-byte UTF-8 string, the key length DES requires. Identical
            ' answers therefore always encrypt to identical Base64 text.
            Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim desencrypt As ICryptoTransform = des.CreateEncryptor()
            ' Output is padded to whole 8-byte blocks, so a 3-character answer yields 8 bytes, or
            ' 12 Base64 characters.
            Dim encryptedBytes As Byte() = desencrypt.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
            reponseCoder = Convert.ToBase64String(encryptedBytes)
            item.SubItems.Add(reponseCoder)

            Dim clearByteOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Okkey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desOk As New DESCryptoServiceProvider()
            desOk.Key = Okkey
            desOk.IV = Okkey
            Dim desencryptOk As ICryptoTransform = desOk.CreateEncryptor()
            Dim encryptedBytesOk As Byte() = desencryptOk.TransformFinalBlock(clearByteOk, 0, clearByteOk.Length)
            reponseOkCoder = Convert.ToBase64String(encryptedBytesOk)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reponse2 and Reponse2Ok fill columns 13 and 14, the last ones the file writer reads.
            item.SubItems.Add(Reponse2.Text)
            item.SubItems.Add(Reponse2Ok.Text)
            item = Nothing

        Else

            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)


            Dim clearBytes As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim desencrypt As ICryptoTransform = des.CreateEncryptor()
            Dim encryptedBytes As Byte() = desencrypt.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
            reponseCoder = Convert.ToBase64String(encryptedBytes)
            item.SubItems.Add(reponseCoder)

            Dim clearByteOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Okkey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desOk As New DESCryptoServiceProvider()
            desOk.Key = Okkey
            desOk.IV = Okkey
            Dim desencryptOk As ICryptoTransform = desOk.CreateEncryptor()
            Dim encryptedBytesOk As Byte() = desencryptOk.TransformFinalBlock(clearByteOk, 0, clearByteOk.Length)
            reponseOkCoder = Convert.ToBase64String(encryptedBytesOk)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reponse2.Text)
            item.SubItems.Add(Reponse2Ok.Text)
            item = Nothing
        End If

        ' Prepares the date and user for the next row and clears the question fields. The date is
        ' stored as text in the current culture's format.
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
        Reponse2Ok.Text = ""

        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opening on a path overwrites textfile1, so the file mirrors all of ListView1 after each
        ' answer.
        Dim file As New StreamWriter(textfile1)
        Dim item2 As ListViewItem

        For Each item2 In ListView1.Items
            ' Each row is written as 15 "|"-separated fields by indexing subitems 1 to 14, so
            ' every row must carry at least 14 subitems.
            file.WriteLine(item2.Text & "|" & item2.SubItems(1).Text & "|" & item2.SubItems(2).Text & "|" & item2.SubItems(3).Text & "|" & item2.SubItems(4).Text & "|" & item2.SubItems(5).Text & "|" & item2.SubItems(6).Text & "|" & item2.SubItems(7).Text & "|" & item2.SubItems(8).Text & "|" & item2.SubItems(9).Text & "|" & item2.SubItems(10).Text & "|" & item2.SubItems(11).Text & "|" & item2.SubItems(12).Text & "|" & item2.SubItems(13).Text & "|" & item2.SubItems(14).Text)
        Next
        ' Closing flushes the writer; without it the last lines may not reach the file.
        file.Close()
        ' Disabling the button after saving stops the same answer from being recorded twice by
        ' another click.
        BtnReponse.Enabled = False


    End Sub


End Class
