Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class FC1DevoirFacto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 text of the pupil's encrypted answer from the latest click; reponseOkCoder below
    ''' holds the same for the expected answer. Both are written only in BtnReponse_Click and are
    ''' overwritten on each click.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the pupil's answer against the expected one in Tampon1Ok, shows the outcome, appends
    ''' a log row to ListView1 and then rewrites the whole of textfile1 from that list. The clearing
    ''' near the end must stay after the row is built, because the row reads those same fields.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Levels 0 and 1 run the same steps, except that only a correct level 0 answer shows
        ' Nombre2. The comparison is exact string equality, so "4(7a+8b)" and "4(7a + 8b)" count
        ' as different.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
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
                ' ListView4 row 0 gives the success observation, points and time limit, and row 1
                ' the failure observation and points. It needs two rows of at least three fields
                ' or these reads throw.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Late binding turns both texts into numbers before subtracting: a limit of 120
                ' with Chrono at 85 gives 35. A non-numeric text throws InvalidCastException.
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
                ' The failure branch also takes the time limit from row 0, so both outcomes are
                ' timed against the same limit.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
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

        ' ReponseOk was just set to Tampon1Ok for levels 0 and 1, so this repeats the same outcome
        ' and also unlocks BtnOperation and the level list for the next exercise.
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

        ' remplissage automtique de la liste
        If ListView1.Items.Count = 0 Then
            ' Both branches build the same 15-column row: date, user, subject, lesson, level,
            ' operation, encrypted answer, encrypted expected answer, plain answer, plain expected
            ' answer, observation, time, points, Reponse2 and Reponse2Ok.
            Dim _newitem As System.Windows.Forms.ListViewItem
            _newitem = ListView1.Items.Add(DateDuJour.Text)
            _newitem.SubItems.Add(NomUtilisateur.Text)
            _newitem.SubItems.Add(MatiereFait.Text)
            _newitem.SubItems.Add(LessonFait.Text)
            _newitem.SubItems.Add(NiveauFait.Text)
            _newitem.SubItems.Add(OperationFait.Text)

            ' The text is UTF-8 encoded, DES-encrypted in the default CBC mode with PKCS7 padding
            ' using the same 8 bytes as key and IV, then Base64-encoded. Padding always adds at
            ' least one byte, so an empty answer still gives one 8-byte block of 12 Base64
            ' characters, and equal answers give equal text.
            Dim clearBytes As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptor1 As New DESCryptoServiceProvider()
            cryptor1.Key = key1
            cryptor1.IV = key1
            Dim crypto1 As ICryptoTransform = cryptor1.CreateEncryptor()
            Dim blockBytes1 As Byte() = crypto1.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
            reponseCoder = Convert.ToBase64String(blockBytes1)
            _newitem.SubItems.Add(reponseCoder)
            Dim clearBytes0 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key0 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptor0 As New DESCryptoServiceProvider()
            cryptor0.Key = key0
            cryptor0.IV = key0
            Dim crypto0 As ICryptoTransform = cryptor0.CreateEncryptor()
            Dim blockBytes0 As Byte() = crypto0.TransformFinalBlock(clearBytes0, 0, clearBytes0.Length)
            reponseOkCoder = Convert.ToBase64String(blockBytes0)
            _newitem.SubItems.Add(reponseOkCoder)


            ' EnonceFait and ReponseEnonce were filled at the top of the level blocks with the
            ' plain answer and the expected answer.
            _newitem.SubItems.Add(EnonceFait.Text)
            _newitem.SubItems.Add(ReponseEnonce.Text)
            _newitem.SubItems.Add(Observation.Text)
            _newitem.SubItems.Add(Temps.Text)
            _newitem.SubItems.Add(Point.Text)
            _newitem.SubItems.Add(Reponse2.Text)
            _newitem.SubItems.Add(Reponse2Ok.Text)
            _newitem = Nothing
        Else
            Dim _newitem As System.Windows.Forms.ListViewItem
            _newitem = ListView1.Items.Add(DateDuJour.Text)
            _newitem.SubItems.Add(NomUtilisateur.Text)
            _newitem.SubItems.Add(MatiereFait.Text)
            _newitem.SubItems.Add(LessonFait.Text)
            _newitem.SubItems.Add(NiveauFait.Text)
            _newitem.SubItems.Add(OperationFait.Text)

            Dim clearBytes As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptor1 As New DESCryptoServiceProvider()
            cryptor1.Key = key1
            cryptor1.IV = key1
            Dim crypto1 As ICryptoTransform = cryptor1.CreateEncryptor()
            Dim blockBytes1 As Byte() = crypto1.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
            reponseCoder = Convert.ToBase64String(blockBytes1)
            _newitem.SubItems.Add(reponseCoder)
            Dim clearBytes0 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key0 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptor0 As New DESCryptoServiceProvider()
            cryptor0.Key = key0
            cryptor0.IV = key0
            Dim crypto0 As ICryptoTransform = cryptor0.CreateEncryptor()
            Dim blockBytes0 As Byte() = crypto0.TransformFinalBlock(clearBytes0, 0, clearBytes0.Length)
            reponseOkCoder = Convert.ToBase64String(blockBytes0)
            _newitem.SubItems.Add(reponseOkCoder)


            _newitem.SubItems.Add(EnonceFait.Text)
            _newitem.SubItems.Add(ReponseEnonce.Text)
            _newitem.SubItems.Add(Observation.Text)
            _newitem.SubItems.Add(Temps.Text)
            _newitem.SubItems.Add(Point.Text)
            _newitem.SubItems.Add(Reponse2.Text)
            _newitem.SubItems.Add(Reponse2Ok.Text)
            _newitem = Nothing
        End If

        ' DateTime.Now is stored as text in the current culture, including the time of day, ready
        ' for the next row.
        DateDuJour.Text = DateTime.Now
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

        ' Opens without append, so the file is replaced by every row now in ListView1, joined with
        ' "|" in the format Fill_TreeView splits on. Every row must have 15 fields or SubItems(14)
        ' throws, and a "|" typed in any field becomes an extra column when the file is read back.
        Dim stStreamWriter As New System.IO.StreamWriter(textfile1)
        For Each Item As ListViewItem In ListView1.Items
            stStreamWriter.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text & "|" & Item.SubItems(14).Text)
        Next Item
        stStreamWriter.Close()

        ' The button stays off so the same answer cannot be logged twice;
        ' Niveau_SelectedIndexChanged also leaves it disabled when it builds the next exercise.
        BtnReponse.Enabled = False

    End Sub

End Class
