Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class FC1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

#Region "Declaration de variables"

    ''' <summary>
    ''' Holds the Base64 text of the last encrypted student answer, kept at form level after
    ''' BtnReponse_Click adds it to the record.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Holds the Base64 text of the last encrypted expected answer, built the same way.
    ''' </summary>
    Dim reponseOkCoder As String

#End Region

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds one row per checked exercise. Its full contents are written to textfile1 after every
    ''' check.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Compares the typed answer with Tampon1Ok, which Niveau_SelectedIndexChanged filled for the
    ''' chosen level. It stops the countdown, shows success or failure, adds a 15-column record to
    ''' ListView1, clears the fields and rewrites textfile1 from the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click

        ' The blocks for levels 0, 1 and 2 are identical. If SelectedIndex is outside 0 to 2, none
        ' of them runs, and ReponseOk, EnonceFait and ReponseEnonce keep their earlier text.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The student's text goes into EnonceFait and the expected text into ReponseEnonce.
            ' Both are stored in the record below.
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            ' The comparison is on exact text, so case and spaces count. At level 0 the expected
            ' text looks like "P = 42x-12y", so "P = 42x - 12y" is marked wrong. At level 1 the
            ' expected text is a bare number such as "48".
            If Reponse.Text = Tampon1Ok.Text Then

                ' Stopping the timer here keeps the countdown from going on after the answer is
                ' given.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True

                ' Row 0 of ListView4 holds the success observation and points, and row 1 holds the
                ' failure ones. Column 2 of row 0 is the starting count.
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                ' Temps is the count used: the starting count minus what is left, for example 60 -
                ' 45 = 15. Both texts must convert to numbers.
                Temps.Text = (ListView4.Items(0).SubItems.Item(2).Text) - (Chrono.Text)

            End If

            ' Reponse has not changed since the test above, so exactly one of the two blocks runs.
            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = (ListView4.Items(0).SubItems.Item(2).Text) - (Chrono.Text)

            End If
        End If

        ' These are the same steps as level 0. Only the form of the expected text differs, as the
        ' level handler set it.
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

                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = (ListView4.Items(0).SubItems.Item(2).Text) - (Chrono.Text)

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

                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = (ListView4.Items(0).SubItems.Item(2).Text) - (Chrono.Text)

            End If
        End If
        If NiveauFait.SelectedIndex = 2 Then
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

                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = (ListView4.Items(0).SubItems.Item(2).Text) - (Chrono.Text)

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

                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = (ListView4.Items(0).SubItems.Item(2).Text) - (Chrono.Text)

            End If
        End If


        ' ReponseOk was just set to Tampon1Ok, so this repeats the outcome above. It also
        ' re-enables BtnOperation and NiveauFait, which the level handler disabled, so a new
        ' exercise can be chosen.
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

        ' Both branches build the same row. The write loop reads SubItems(1) to SubItems(14), so
        ' this order must be kept: five descriptive fields, the two encrypted answers, the two
        ' plain answers, observation, time, points and the two Reponse2 fields.
        If ListView1.Items.Count = 0 Then
            Dim LIS As ListViewItem
            LIS = ListView1.Items.Add(DateDuJour.Text)

            LIS.SubItems.Add(NomUtilisateur.Text)
            LIS.SubItems.Add(MatiereFait.Text)
            LIS.SubItems.Add(LessonFait.Text)
            LIS.SubItems.Add(NiveauFait.Text)
            LIS.SubItems.Add(OperationFait.Text)

            ' DES runs with key and IV both set to the 8 UTF-8 bytes of the same string. With the
            ' default CBC mode and PKCS7 padding, the ciphertext length is the input rounded up to
            ' a multiple of 8, plus a full block if it already is one. So "48" gives 8 bytes, or
            ' 12 Base64 characters, and "P = 42x-12y" (11 bytes) gives 16 bytes, or 24 characters.
            Dim utf8_1 As UTF8Encoding = New UTF8Encoding()
            Dim donnees_reponse() As Byte = utf8_1.GetBytes(Reponse.Text)

            Dim tdesReponse As DESCryptoServiceProvider
            Dim ct_reponse As ICryptoTransform
            Dim cipherBytes_reponse() As Byte

            Dim keys As String     ' have to be 8 bytes 
            Dim keybytes() As Byte
            keys = "abcde123"
            keybytes = utf8_1.GetBytes(keys)

            tdesReponse = New DESCryptoServiceProvider()
            tdesReponse.Key = keybytes
            tdesReponse.IV = keybytes
            ct_reponse = tdesReponse.CreateEncryptor


            cipherBytes_reponse = ct_reponse.TransformFinalBlock(donnees_reponse, 0, donnees_reponse.Length)

            ' Base64 contains no |, so the encrypted fields cannot break the separator of the
            ' file.
            reponseCoder = Convert.ToBase64String(cipherBytes_reponse)


            LIS.SubItems.Add(reponseCoder)

            Dim utf8 As UTF8Encoding = New UTF8Encoding()
            ' The key and IV match the ones above, so a correct answer produces two identical
            ' Base64 strings in the record.
            Dim donnees() As Byte = utf8.GetBytes(ReponseOk.Text)

            Dim tdes As DESCryptoServiceProvider
            Dim ct As ICryptoTransform
            Dim cipherBytes() As Byte

            Dim key As String     ' have to be 8 bytes 
            Dim keybyteOk() As Byte
            key = "abcde123"
            keybyteOk = utf8.GetBytes(key)

            tdes = New DESCryptoServiceProvider()
            tdes.Key = keybyteOk
            tdes.IV = keybyteOk
            ct = tdes.CreateEncryptor

            cipherBytes = ct.TransformFinalBlock(donnees, 0, donnees.Length)

            reponseOkCoder = Convert.ToBase64String(cipherBytes)


            LIS.SubItems.Add(reponseOkCoder)

            LIS.SubItems.Add(EnonceFait.Text)
            LIS.SubItems.Add(ReponseEnonce.Text)
            LIS.SubItems.Add(Observation.Text)
            LIS.SubItems.Add(Temps.Text)
            LIS.SubItems.Add(Point.Text)
            ' Reponse2 and Reponse2Ok fill the last two columns, 13 and 14.
            LIS.SubItems.Add(Reponse2.Text)
            LIS.SubItems.Add(Reponse2Ok.Text)


            LIS = Nothing


        Else

            ' This branch is identical to the one above, so any change to the row layout has to be
            ' made in both.
            Dim LIProfond As ListViewItem
            LIProfond = ListView1.Items.Add(DateDuJour.Text)

            LIProfond.SubItems.Add(NomUtilisateur.Text)
            LIProfond.SubItems.Add(MatiereFait.Text)
            LIProfond.SubItems.Add(LessonFait.Text)
            LIProfond.SubItems.Add(NiveauFait.Text)
            LIProfond.SubItems.Add(OperationFait.Text)

            Dim utf8_1 As UTF8Encoding = New UTF8Encoding()
            Dim donnees_reponse() As Byte = utf8_1.GetBytes(Reponse.Text)

            Dim tdesReponse As DESCryptoServiceProvider
            Dim ct_reponse As ICryptoTransform
            Dim cipherBytes_reponse() As Byte

            Dim keys As String     ' have to be 8 bytes 
            Dim keybytes() As Byte
            keys = "abcde123"
            keybytes = utf8_1.GetBytes(keys)

            tdesReponse = New DESCryptoServiceProvider()
            tdesReponse.Key = keybytes
            tdesReponse.IV = keybytes
            ct_reponse = tdesReponse.CreateEncryptor


            cipherBytes_reponse = ct_reponse.TransformFinalBlock(donnees_reponse, 0, donnees_reponse.Length)

            reponseCoder = Convert.ToBase64String(cipherBytes_reponse)


            LIProfond.SubItems.Add(reponseCoder)

            Dim utf8 As UTF8Encoding = New UTF8Encoding()
            Dim donnees() As Byte = utf8.GetBytes(ReponseOk.Text)

            Dim tdes As DESCryptoServiceProvider
            Dim ct As ICryptoTransform
            Dim cipherBytes() As Byte

            Dim key As String     ' have to be 8 bytes 
            Dim keybyteOk() As Byte
            key = "abcde123"
            keybyteOk = utf8.GetBytes(key)

            tdes = New DESCryptoServiceProvider()
            tdes.Key = keybyteOk
            tdes.IV = keybyteOk
            ct = tdes.CreateEncryptor

            cipherBytes = ct.TransformFinalBlock(donnees, 0, donnees.Length)

            reponseOkCoder = Convert.ToBase64String(cipherBytes)

            LIProfond.SubItems.Add(reponseOkCoder)


            LIProfond.SubItems.Add(EnonceFait.Text)
            LIProfond.SubItems.Add(ReponseEnonce.Text)
            LIProfond.SubItems.Add(Observation.Text)
            LIProfond.SubItems.Add(Temps.Text)
            LIProfond.SubItems.Add(Point.Text)
            LIProfond.SubItems.Add(Reponse2.Text)
            LIProfond.SubItems.Add(Reponse2Ok.Text)
            LIProfond = Nothing


        End If

        ' The fields are reset for the next record. DateDuJour receives the current date and time
        ' as text, and the user name is read again from the Identification form.
        DateDuJour.Text = Now()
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

        ' This StreamWriter constructor overwrites textfile1, so the file always mirrors the full
        ' ListView1 list, one line of 15 |-separated fields per row.
        Dim rdText2 As StreamWriter = New StreamWriter(textfile1)
        For Each lvi As ListViewItem In ListView1.Items
            rdText2.WriteLine(lvi.Text + "|" + lvi.SubItems(1).Text + "|" + lvi.SubItems(2).Text + "|" + lvi.SubItems(3).Text + "|" + lvi.SubItems(4).Text + "|" + lvi.SubItems(5).Text + "|" + lvi.SubItems(6).Text + "|" + lvi.SubItems(7).Text + "|" + lvi.SubItems(8).Text + "|" + lvi.SubItems(9).Text + "|" + lvi.SubItems(10).Text + "|" + lvi.SubItems(11).Text + "|" + lvi.SubItems(12).Text + "|" + lvi.SubItems(13).Text + "|" + lvi.SubItems(14).Text)
        Next
        ' Close flushes the buffered text to the file.
        rdText2.Close()
        ' The button is disabled once the record is written, so a second click cannot add another
        ' row for the same exercise.
        BtnReponse.Enabled = False

    End Sub

End Class
