Imports System.Security.Cryptography
Imports System.text
Imports System.IO
Partial Public Class C1DevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 text of the student's encrypted answer from the latest click; each click overwrites
    ''' it before it is stored in the row's seventh column.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the encrypted expected answer, built the same way as reponseCoder and stored
    ''' in the row's eighth column.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the answer for the chosen level, shows the success or failure panel, appends one
    ''' 15-column row to ListView1, clears the exercise fields and rewrites the whole of ListView1
    ''' to the file path held in textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Level 0 is a perimeter sum: with cote1 = 3, cote2 = 4, cote3 = 5 the statement reads "3m
        ' + 4m + 5m = " followed by the typed answer.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait pairs the statement with the student's answer, and ReponseEnonce pairs it
            ' with the expected one, so both versions go into the saved row.
            EnonceFait.Text = QuestionTriangle.SubItems(4).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & Reponse.Text
            ReponseEnonce.Text = QuestionTriangle.SubItems(5).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & ReponseOk.Text
            ' The test is plain string equality, so "12" against "12.0" or " 12" counts as wrong.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True
                ' Row 0 of ListView4 supplies the remark, the points and the time allowance for a
                ' success; row 1 supplies the remark and the points for a failure.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Subtracting two strings makes Visual Basic convert both to numbers: an allowance
                ' of "60" and Chrono "45" give "15". A non-numeric value throws
                ' InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            ' This condition is the negation of the one above, so exactly one of the two panels is
            ' shown.
            If Reponse.Text <> Tampon1Ok.Text Then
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
                ' The failure case also takes the time allowance from row 0.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

        End If

        ' Level 1 is a triangle area: cote1 = 6 and hauteur = 4 give "(6m x 4m)/2 = " followed by
        ' the answer.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionTriangle.SubItems(7).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionTriangle.SubItems(8).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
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

            If Reponse.Text <> Tampon1Ok.Text Then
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

        ' Level 2 finds the missing side from the perimeter: peri = 12, cote1 = 3 and cote2 = 4
        ' give "12m - (3m + 4m) = ".
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & Reponse.Text
            ReponseEnonce.Text = QuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & ReponseOk.Text
            ' ReponseOk was just copied from Tampon1Ok, so this test matches the one used by the
            ' other levels.
            If Reponse.Text = ReponseOk.Text Then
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

            If Reponse.Text <> ReponseOk.Text Then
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

        ' This runs whatever the level, even when no level is selected. In that case ReponseOk
        ' keeps its last value, which is empty after a previous click. Besides the panel state, it
        ' enables BtnOperation and NiveauFait so another exercise can be picked.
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

        ' Both branches append the same row. Its columns are: date, user, subject, lesson, level,
        ' operation, encrypted answer, encrypted expected answer, both statements, remark, time,
        ' points, Reponse2 and Reponse2Ok, which are indices 0 to 14.
        If ListView1.Items.Count = 0 Then
            Dim MonItem As ListViewItem
            ' Creation d'un nouvel item
            MonItem = ListView1.Items.Add(DateDuJour.Text)
            MonItem.SubItems.Add(NomUtilisateur.Text)
            MonItem.SubItems.Add(MatiereFait.Text)
            MonItem.SubItems.Add(LessonFait.Text)
            MonItem.SubItems.Add(NiveauFait.Text)
            MonItem.SubItems.Add(OperationFait.Text)

            Dim reponseBytes As Byte()
            ' The answer is encrypted before it is stored, so the row and the file hold Base64
            ' instead of the typed text.
            reponseBytes = Encoding.UTF8.GetBytes(Reponse.Text)

            Dim keys As Byte()
            ' DES needs an 8-byte key. The same fixed bytes also serve as the IV, so identical
            ' answers always give identical Base64 text.
            keys = Encoding.UTF8.GetBytes("abcde123")
            Dim des = New DESCryptoServiceProvider
            des.Key = keys
            des.IV = keys
            Dim encryptor As ICryptoTransform = des.CreateEncryptor()
            ' TransformFinalBlock pads to whole 8-byte blocks: an empty answer gives 8 bytes (12
            ' Base64 chars), a 5-byte answer also gives 8, and a 9-byte answer gives 16 bytes (24
            ' chars).
            Dim data As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
            reponseCoder = Convert.ToBase64String(data)
            MonItem.SubItems.Add(reponseCoder)

            Dim reponseOkBytes As Byte()
            ' The expected answer goes through the same key, IV and padding as the student's
            ' answer.
            reponseOkBytes = Encoding.UTF8.GetBytes(ReponseOk.Text)

            keys = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 = New DESCryptoServiceProvider
            des1.Key = keys
            des1.IV = keys
            Dim encryptor1 As ICryptoTransform = des1.CreateEncryptor()
            Dim data1 As Byte() = encryptor1.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
            reponseOkCoder = Convert.ToBase64String(data1)
            MonItem.SubItems.Add(reponseOkCoder)

            ' These plain-text columns keep the order that the file-writing loop reads by index.
            MonItem.SubItems.Add(EnonceFait.Text)
            MonItem.SubItems.Add(ReponseEnonce.Text)
            MonItem.SubItems.Add(Observation.Text)
            MonItem.SubItems.Add(Temps.Text)
            MonItem.SubItems.Add(Point.Text)
            MonItem.SubItems.Add(Reponse2.Text)
            MonItem.SubItems.Add(Reponse2Ok.Text)

            ' Clearing the local reference does not remove the row, which stays in ListView1.
            MonItem = Nothing
        Else
            Dim MonItem As ListViewItem
            ' Creation d'un nouvel item
            MonItem = ListView1.Items.Add(DateDuJour.Text)
            MonItem.SubItems.Add(NomUtilisateur.Text)
            MonItem.SubItems.Add(MatiereFait.Text)
            MonItem.SubItems.Add(LessonFait.Text)
            MonItem.SubItems.Add(NiveauFait.Text)
            MonItem.SubItems.Add(OperationFait.Text)

            Dim reponseBytes As Byte()
            reponseBytes = Encoding.UTF8.GetBytes(Reponse.Text)

            Dim keys As Byte()
            keys = Encoding.UTF8.GetBytes("abcde123")
            Dim des = New DESCryptoServiceProvider
            des.Key = keys
            des.IV = keys
            Dim encryptor As ICryptoTransform = des.CreateEncryptor()
            Dim data As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
            reponseCoder = Convert.ToBase64String(data)
            MonItem.SubItems.Add(reponseCoder)

            Dim reponseOkBytes As Byte()
            reponseOkBytes = Encoding.UTF8.GetBytes(ReponseOk.Text)

            keys = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 = New DESCryptoServiceProvider
            des1.Key = keys
            des1.IV = keys
            Dim encryptor1 As ICryptoTransform = des1.CreateEncryptor()
            Dim data1 As Byte() = encryptor1.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
            reponseOkCoder = Convert.ToBase64String(data1)
            MonItem.SubItems.Add(reponseOkCoder)

            MonItem.SubItems.Add(EnonceFait.Text)
            MonItem.SubItems.Add(ReponseEnonce.Text)
            MonItem.SubItems.Add(Observation.Text)
            MonItem.SubItems.Add(Temps.Text)
            MonItem.SubItems.Add(Point.Text)
            MonItem.SubItems.Add(Reponse2.Text)
            MonItem.SubItems.Add(Reponse2Ok.Text)

            MonItem = Nothing
        End If
        ' The date and the login are refreshed for the next row. DateTime.Now is turned into text
        ' using the current culture.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' Level, subject and lesson are not cleared, so they carry over into the next row. The
        ' result panels also stay visible.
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

        ' StreamWriter with a path creates or overwrites the file, so every click rewrites all
        ' rows, not just the new one.
        Dim fichier2 As New StreamWriter(textfile1)
        For Each MonListItem As ListViewItem In ListView1.Items
            ' Fields are joined with "|" without escaping. A "|" inside any text, such as a
            ' statement, gives the line more than 15 fields. Base64 never contains "|".
            fichier2.WriteLine(MonListItem.Text & "|" & MonListItem.SubItems.Item(1).Text & _
                               "|" & MonListItem.SubItems.Item(2).Text & _
                               "|" & MonListItem.SubItems.Item(3).Text & _
                               "|" & MonListItem.SubItems.Item(4).Text & _
                               "|" & MonListItem.SubItems.Item(5).Text & _
                               "|" & MonListItem.SubItems.Item(6).Text & _
                               "|" & MonListItem.SubItems.Item(7).Text & _
                               "|" & MonListItem.SubItems.Item(8).Text & _
                               "|" & MonListItem.SubItems.Item(9).Text & _
                               "|" & MonListItem.SubItems.Item(10).Text & _
                               "|" & MonListItem.SubItems.Item(11).Text & _
                               "|" & MonListItem.SubItems.Item(12).Text & _
                               "|" & MonListItem.SubItems.Item(13).Text & _
                               "|" & MonListItem.SubItems.Item(14).Text)
        Next

        ' Refermer le fichier 
        fichier2.Close()
        ' Disabling the button stops this handler from appending a second row for the same
        ' exercise until the button is enabled again.
        BtnReponse.Enabled = False
    End Sub


End Class
