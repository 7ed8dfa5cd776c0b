Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 text of the pupil's answer after DES encryption on the latest click; it fills column
    ''' 6 of the result row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the expected answer, encrypted the same way; it fills column 7 of the result
    ''' row.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds one 15-column row per answered exercise, and all of its rows are written to textfile1
    ''' after each answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Observation, Point and Temps are filled from ListView4 during the check, copied into the
    ''' result row, and then cleared.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Checks the typed answer against the expected one in Tampon1Ok, fills in the remark, points
    ''' and time taken, adds a row to ListView1 and saves the whole list to textfile1. Levels 0, 1
    ''' and 2 run the same checking steps. The comparison is an exact string match, so case, spaces
    ''' and symbols must match the expected text.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'verification du niveau1
        If NiveauFait.SelectedIndex = 0 Then

            ' ReponseOk takes the expected answer built by the level handler, and the checks after
            ' the level blocks compare against it.
            ReponseOk.Text = Tampon1Ok.Text

            ' EnonceFait gets the pupil's typed answer and ReponseEnonce gets the expected one,
            ' and both go into columns 8 and 9 of the result row.
            EnonceFait.Text = Reponse.Text      ' enonce proposé

            ReponseEnonce.Text = ReponseOk.Text  ' reponse ok à l'enonce

            'verification du DEVOIR
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping the timer keeps Chrono at the time left, and the time taken below is
                ' worked out from that value.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True

                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' Disabling the inputs prevents a second answer to the same exercise.
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True

                ' Row 0 of ListView4 supplies the success remark and points from columns 0 and 1,
                ' and its column 2 is the time limit the level handler copied into Chrono.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                ' Temps is the limit minus Chrono, and late binding turns both texts into numbers.
                ' A limit of 60 with 45 left gives 15, and non-numeric text throws.
                Point.Text = ListView4.Items(0).SubItems(1).Text
                'calculer le temps de réponse
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

            ' The two Ifs test opposite conditions on texts that do not change in between, so
            ' exactly one of them runs.
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                ' Row 1 of ListView4 supplies the failure remark and points, but the time limit
                ' below is still read from row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text

                'calculer le temps de réponse

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

        End If


        ' verification du niveau2
        If NiveauFait.SelectedIndex = 1 Then

            ' At level 1 Tampon1Ok holds a bare number such as "36", so the pupil must type just
            ' that number.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = Reponse.Text      ' enonce proposé

            ReponseEnonce.Text = ReponseOk.Text  ' reponse ok à l'enonce

            'verification du DEVOIR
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
                'calculer le temps de réponse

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

                'calculer le temps de réponse

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

        End If

        ' verification du niveau3
        If NiveauFait.SelectedIndex = 2 Then

            ' At level 2 the expected text ends in "a²" or "ab", such as "P = -60a²", so the pupil
            ' must type the ² character.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = Reponse.Text      ' enonce proposé

            ReponseEnonce.Text = ReponseOk.Text  ' reponse ok à l'enonce


            'verification du DEVOIR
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
                'calculer le temps de réponse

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

                'calculer le temps de réponse

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

        End If

        ' After any of the three level blocks, ReponseOk equals Tampon1Ok, so this repeats the
        ' verdict. It also re-enables BtnOperation and NiveauFait so a new exercise can be chosen.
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
        ' A wrong answer also unlocks the level choice, so the pupil moves on either way.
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

        '===================================================================
        'debut de l'integration de donnée sur la listveiw
        If ListView1.Items.Count = 0 Then  'si le nombre is= O alors personne

            ' Both branches of the count test build the same row: date, user, subject, lesson,
            ' level and exercise text in columns 0 to 5, then two encrypted answers and the plain
            ' details in columns 6 to 14.
            Dim ligneDeResultat As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ligneDeResultat.SubItems.Add(NomUtilisateur.Text)
            ligneDeResultat.SubItems.Add(MatiereFait.Text)
            ligneDeResultat.SubItems.Add(LessonFait.Text)
            ligneDeResultat.SubItems.Add(NiveauFait.Text)
            ligneDeResultat.SubItems.Add(OperationFait.Text)

            'encodage

            Dim data1 As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            ' The key text must encode to exactly 8 bytes, the DES key and block size, because the
            ' same bytes are also used as the IV.
            Dim key1 As Byte() = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim des1 As New DESCryptoServiceProvider
            des1.Key = key1
            des1.IV = key1

            Dim DESEncrypt As ICryptoTransform = des1.CreateEncryptor
            ' With the default PKCS7 padding, the output is padded up to the next multiple of 8
            ' bytes. A 10-byte answer such as "P = 15x+2y" gives 16 bytes, which is 24 Base64
            ' characters, and an empty answer still gives 8 bytes.
            Dim resultsSource1 As Byte() = DESEncrypt.TransformFinalBlock(data1, 0, data1.Length)
            reponseCoder = Convert.ToBase64String(resultsSource1)

            ligneDeResultat.SubItems.Add(reponseCoder)

            '-----------------------------------------------------------------------------------------
            Dim data2 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encrypted by a new provider set up the same way, so both
            ' columns use the same key and IV.
            Dim key2 As Byte() = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim des2 As New DESCryptoServiceProvider
            des2.Key = key2
            des2.IV = key2

            Dim DESEncrypt2 As ICryptoTransform = des2.CreateEncryptor
            Dim Source2 As Byte() = DESEncrypt2.TransformFinalBlock(data2, 0, data2.Length)
            reponseOkCoder = Convert.ToBase64String(Source2)
            ligneDeResultat.SubItems.Add(reponseOkCoder)

            '----------------------------------------------------------------------------------------------

            ligneDeResultat.SubItems.Add(EnonceFait.Text)
            ' These texts are the plain answer, expected answer, remark, time, points and the two
            ' Reponse2 boxes, in the order the file writer reads them back.
            ligneDeResultat.SubItems.Add(ReponseEnonce.Text)
            ligneDeResultat.SubItems.Add(Observation.Text)
            ligneDeResultat.SubItems.Add(Temps.Text)
            ligneDeResultat.SubItems.Add(Point.Text)
            ligneDeResultat.SubItems.Add(Reponse2.Text)
            ligneDeResultat.SubItems.Add(Reponse2Ok.Text)


            ' Clearing the local reference does not remove the row, because the ListView still
            ' holds it.
            ligneDeResultat = Nothing

        Else

            ' Builds the same row as the empty-list branch.
            Dim ligneDeResultat As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            ligneDeResultat.SubItems.Add(NomUtilisateur.Text)
            ligneDeResultat.SubItems.Add(MatiereFait.Text)
            ligneDeResultat.SubItems.Add(LessonFait.Text)
            ligneDeResultat.SubItems.Add(NiveauFait.Text)
            ligneDeResultat.SubItems.Add(OperationFait.Text)

            'encodage

            Dim data3 As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            Dim key3 As Byte() = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim des3 As New DESCryptoServiceProvider
            des3.Key = key3
            des3.IV = key3

            Dim DESEncrypt As ICryptoTransform = des3.CreateEncryptor
            Dim resultsSource3 As Byte() = DESEncrypt.TransformFinalBlock(data3, 0, data3.Length)
            reponseCoder = Convert.ToBase64String(resultsSource3)

            ligneDeResultat.SubItems.Add(reponseCoder)

            '-----------------------------------------------------------------------------------------
            Dim data4 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key4 As Byte() = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim des4 As New DESCryptoServiceProvider
            des4.Key = key4
            des4.IV = key4

            Dim DESEncrypt4 As ICryptoTransform = des4.CreateEncryptor
            Dim Source4 As Byte() = DESEncrypt4.TransformFinalBlock(data4, 0, data4.Length)
            reponseOkCoder = Convert.ToBase64String(Source4)
            ligneDeResultat.SubItems.Add(reponseOkCoder)

            '----------------------------------------------------------------------------------------------

            ligneDeResultat.SubItems.Add(EnonceFait.Text)
            ligneDeResultat.SubItems.Add(ReponseEnonce.Text)
            ligneDeResultat.SubItems.Add(Observation.Text)
            ligneDeResultat.SubItems.Add(Temps.Text)
            ligneDeResultat.SubItems.Add(Point.Text)
            ligneDeResultat.SubItems.Add(Reponse2.Text)
            ligneDeResultat.SubItems.Add(Reponse2Ok.Text)


            ligneDeResultat = Nothing

        End If

        '---------------------------------------------------------------------------------------------

        'remise à zero
        DateDuJour.Text = Date.Now  ' RECUPERER LA DATE DU JOUR DE L'ORDINATEUR

        ' The user name for the next row is copied again from the Login box of the Identification
        ' form.
        NomUtilisateur.Text = Identification.Login.Text
        ' Clearing these boxes keeps the next row from carrying over old texts, while Tampon1Ok
        ' keeps its value until the level handler replaces it.
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""

        EnonceFait.Text = ""      ' enonce proposé

        ReponseEnonce.Text = ""  ' reponse ok à l'enonce
        Observation.Text = ""
        Point.Text = ""
        Reponse2.Text = ""
        Reponse2Ok.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' This StreamWriter constructor overwrites the file, so each save rewrites the whole list
        ' rather than adding to it.
        Dim stream1 As StreamWriter = New StreamWriter(textfile1)
        ' Each row becomes one line of 15 fields separated by "|", so a "|" typed into any field
        ' reads back as an extra field. Every row needs all 15 columns, or SubItems(14) throws.
        For Each Item As ListViewItem In Me.ListView1.Items
            stream1.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text & "|" & Item.SubItems(14).Text)

        Next
        stream1.Close()
        ' The button stays disabled after an answer, so the same exercise cannot be recorded
        ' twice.
        BtnReponse.Enabled = False
    End Sub
End Class
