Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports WMPLib
Imports System.Text

Partial Public Class C1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 ciphertexts of the last checked answer and expected answer, stored in columns 6 and 7
    ''' of the ListView1 row. item4 receives ListView4's second row whenever an answer matches.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim item4 As ListViewItem

    ''' <summary>
    ''' These controls supply the text of the saved row. ListView1 gets one row per checked answer
    ''' and is written out to the results file.
    ''' </summary>
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Checks the student's answer. For levels 0 to 2 the expected text is Tampon1Ok followed by
    ''' Nombre2; for example, "1500" and "m" give "1500m". It is compared as an exact string, so
    ''' "1500 m" or "1500M" counts as wrong. A match takes its observation and points from
    ''' ListView4's first row, a mismatch from its second row.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text & Nombre2.Text
            EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            ' The two Ifs test opposite conditions on texts that neither branch changes, so
            ' exactly one of them runs.
            If Reponse.Text = Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True : TexteTrouver.Visible = True : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Only level 0 makes Nombre2 visible after a correct answer.
                Nombre2.Visible = True
                item4 = ListView4.Items(1)
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                ' Elapsed ticks are the start value minus what remains on Chrono, for example 60 -
                ' 42 = 18; both texts are converted to numbers for the subtraction.
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
            If Reponse.Text <> Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True : TexteRater.Visible = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text

            End If
        End If
        ' Level 1 repeats the level 0 check without showing Nombre2.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text & Nombre2.Text
            EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True : TexteTrouver.Visible = True : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                item4 = ListView4.Items(1)
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
            If Reponse.Text <> Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True : TexteRater.Visible = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' Level 2 repeats the same check.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text & Nombre2.Text
            EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True : TexteTrouver.Visible = True : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                item4 = ListView4.Items(1)
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
            If Reponse.Text <> Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True : TexteRater.Visible = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' A second check against ReponseOk, which for levels 0 to 2 holds the same expected text;
        ' it reopens BtnOperation and NiveauFait so a new question can be drawn. With a
        ' SelectedIndex outside 0 to 2, only this part runs, against whatever ReponseOk already
        ' holds, and Observation, Point and Temps are not set.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True : TexteTrouver.Visible = True : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True : TexteRater.Visible = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
        End If
        ' Both branches add the same 15-column row (date, user, subject, lesson, level, statement,
        ' encrypted answer, encrypted expected answer, student line, correct line, observation,
        ' time, points, Reponse2, Reponse2Ok), in the order the file writer below relies on.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                ' The answer is encrypted as UTF-8 with DES, using the key bytes also as IV and
                ' the default CBC mode with PKCS7 padding, then stored as Base64. Output grows to
                ' a multiple of 8 bytes, so a 4-byte answer becomes 8 bytes and 12 characters.
                Dim myByte() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim mydesKey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'Cle de cryptage
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                des.Key = mydesKey
                des.IV = mydesKey
                Dim desEncrypteur As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
                Dim mySortie() As Byte = desEncrypteur.TransformFinalBlock(myByte, 0, myByte.Length)
                reponseCoder = System.Convert.ToBase64String(mySortie)
                .SubItems.Add(reponseCoder)
                'Cryptage ReponseOk
                Dim myByte2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer uses the same key and IV, so both columns decrypt the same
                ' way.
                Dim mydesKey2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'Cle de cryptage
                Dim des2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des2.Key = mydesKey2
                des2.IV = mydesKey2
                Dim desEncrypteur2 As System.Security.Cryptography.ICryptoTransform = des2.CreateEncryptor()
                Dim mySortie2() As Byte = desEncrypteur2.TransformFinalBlock(myByte2, 0, myByte2.Length)
                reponseOkCoder = System.Convert.ToBase64String(mySortie2)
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
                Dim myByte() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim mydesKey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'Cle de cryptage
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                des.Key = mydesKey
                des.IV = mydesKey
                Dim desEncrypteur As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
                Dim mySortie() As Byte = desEncrypteur.TransformFinalBlock(myByte, 0, myByte.Length)
                reponseCoder = System.Convert.ToBase64String(mySortie)
                .SubItems.Add(reponseCoder)
                'Cryptage ReponseOk
                Dim myByte2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim mydesKey2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'Cle de cryptage
                Dim des2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des2.Key = mydesKey2
                des2.IV = mydesKey2
                Dim desEncrypteur2 As System.Security.Cryptography.ICryptoTransform = des2.CreateEncryptor()
                Dim mySortie2() As Byte = desEncrypteur2.TransformFinalBlock(myByte2, 0, myByte2.Length)
                reponseOkCoder = System.Convert.ToBase64String(mySortie2)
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
        ' Resets the fields for the next question once the row has been recorded.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Clearing Reponse raises its TextChanged handler, which enables BtnReponse; that is why
        ' the button is disabled only at the end of this method.
        OperationFait.Text = "" : Reponse.Text = "" : ReponseOk.Text = "" : EnonceFait.Text = "" : ReponseEnonce.Text = "" : Observation.Text = "" : Point.Text = "" : Reponse2.Text = "" : Reponse2Ok.Text = ""
        Nombre1.Text = "" : Nombre2.Text = ""
        ' remplir fichier Résultat
        Dim objReader As New System.IO.StreamWriter(textfile1)
        ' The writer opened above does not append, so each save rewrites the file with every row
        ' of ListView1 as 15 '|'-separated fields. Each row needs at least 15 columns, or
        ' SubItems(14) throws.
        For Each fichier As ListViewItem In ListView1.Items
            objReader.WriteLine(fichier.Text & "|" & fichier.SubItems(1).Text & "|" & fichier.SubItems(2).Text & "|" & fichier.SubItems(3).Text & "|" & fichier.SubItems(4).Text & "|" & fichier.SubItems(5).Text & "|" & fichier.SubItems(6).Text & "|" & fichier.SubItems(7).Text & "|" & fichier.SubItems(8).Text & "|" & fichier.SubItems(9).Text & "|" & fichier.SubItems(10).Text & "|" & fichier.SubItems(11).Text & "|" & fichier.SubItems(12).Text & "|" & fichier.SubItems(13).Text & "|" & fichier.SubItems(14).Text)
        Next
        ' Closing flushes the buffered lines; before this call the file may hold only part of the
        ' rows.
        objReader.Close()

        ' The answer button stays off until the student types a new answer.
        BtnReponse.Enabled = False

    End Sub

End Class
