Imports System.IO 'utilisatio du fichier texte
Imports System.Security.Cryptography 'utilisation du cryptage DES
Imports System.Text 'utilisation du cryptage DES
Partial Public Class FC1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 text of the pupil's encrypted answer from the most recent submission. It is
    ''' written into column 6 of the new ListView1 row.
    ''' </summary>
    Dim reponseCoder As String

    ''' <summary>
    ''' Holds the Base64 text of the encrypted expected answer from the most recent submission. It
    ''' is written into column 7 of the new ListView1 row.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds one row per submitted answer, and the whole list is written to the text file at the
    ''' end of each submission.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the answer for the level chosen in NiveauFait and builds the statement text twice,
    ''' once with the pupil's answer and once with the expected answer. It then appends a 15-column
    ''' row to ListView1, clears the question fields and rewrites the whole history file. Answers
    ''' are compared as exact text, so "3" and "3.0" differ.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Level 1 expects two parts: the integer part in Tampon1Ok and the decimal part in
        ' Tampon2Ok, for example "3" and "0.143" for 22 / 7.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse2.Visible = True
            ' Columns 2 and 3 of the chosen ListView13 item surround the two answers.
            ' ReponseEnonce below uses the same pattern with the expected values.
            EnonceFait.Text = QuestionNombreDecimal.SubItems(2).Text & Reponse.Text & QuestionNombreDecimal.SubItems(3).Text & Reponse2.Text
            ReponseEnonce.Text = QuestionNombreDecimal.SubItems(2).Text & ReponseOk.Text & QuestionNombreDecimal.SubItems(3).Text & Reponse2Ok.Text
            ' The four conditions here and below cover every combination of the two comparisons,
            ' so exactly one block runs. Only when both parts are right does the code read row 0
            ' of ListView4. Every other case reads row 1, so ListView4 needs two rows with at
            ' least three columns.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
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
                ' Both texts are converted to numbers before subtracting, giving the gap between
                ' the starting value and the current Chrono value. For example, a start of 60 and
                ' a Chrono of 42 give 18. A non-numeric text throws here.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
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

            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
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
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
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

        ' Level 2 has a single expected value, so Reponse2 is hidden. The statement reads like
        ' "3.75 + 0.25 = 4".
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2.Visible = False
            EnonceFait.Text = Nombre1.Text + " " + Signe.Text + " " + Nombre2.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " " + Signe.Text + " " + Nombre2.Text + " = " + ReponseOk.Text
            ' This condition and the one below are complementary, so exactly one outcome is shown.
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

        ' Level 3 builds its statement from the seventh column of the chosen ListView13 item
        ' followed by the answer.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse.Visible = False
            EnonceFait.Text = QuestionNombreDecimal.SubItems(6).Text + Reponse.Text
            ReponseEnonce.Text = QuestionNombreDecimal.SubItems(6).Text + ReponseOk.Text
            ' ReponseOk was just copied from Tampon1Ok, so this compares against the larger of the
            ' two numbers.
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

        ' For levels 2 and 3, this repeats the outcome display already set above. It leaves
        ' Observation and Point unchanged.
        If Reponse.Text = ReponseOk.Text And NiveauFait.SelectedIndex <> 0 Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        ' These were disabled when the level was chosen. Re-enabling them lets the pupil start
        ' another question.
        BtnOperation.Enabled = True
        NiveauFait.Enabled = True

        '////////////////////////////////Ajoute à la liste/////////////////////////////////////

        If (ListView1.Items.Count = 0) Then
            ' Both branches build the same row. Its 15 columns must keep this order, because the
            ' export below reads them by index 0 to 14, and adding or removing a SubItem shifts
            ' every later column.
            Dim ajoute As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ajoute.SubItems.Add(NomUtilisateur.Text)
            ajoute.SubItems.Add(MatiereFait.Text)
            ajoute.SubItems.Add(LessonFait.Text)
            ajoute.SubItems.Add(NiveauFait.Text)
            ajoute.SubItems.Add(OperationFait.Text)
            '--------------------CRYPTAGE REPONSE------------------------------
            Dim MsgDecryp() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)

            ' DES needs an 8-byte key and an 8-byte IV, so this literal must stay exactly 8 bytes
            ' in UTF-8, or assigning Key throws. The same bytes serve as key and IV.
            Dim key() As Byte = Encoding.UTF8.GetBytes("abcde123") 'clé secrète
            ' DES, triple DES, RC2 et Rijndael peuvent servir d’alternatives
            Dim Crypter As New DESCryptoServiceProvider
            Crypter.Key = key
            Crypter.IV = key 'qui sert de vecteur d’initialisation

            Dim Crypteur As ICryptoTransform = Crypter.CreateEncryptor 'pour crypter
            ' With the default padding, the output is rounded up to whole 8-byte blocks. An answer
            ' of "3" becomes one block, which is 12 Base64 characters. Because the key and IV are
            ' fixed, the same answer always produces the same text.
            Dim MsgCrypte() As Byte = Crypteur.TransformFinalBlock(MsgDecryp, 0, MsgDecryp.Length)
            reponseCoder = Convert.ToBase64String(MsgCrypte)
            ajoute.SubItems.Add(reponseCoder)


            ' The expected answer goes through the same steps with the same key, so equal texts
            ' give equal encoded columns.
            Dim MsgDecryp2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim keyok() As Byte = Encoding.UTF8.GetBytes("abcde123") 'clé secrète
            ' DES, triple DES, RC2 et Rijndael peuvent servir d’alternatives

            Dim CrypterOk As New DESCryptoServiceProvider
            CrypterOk.Key = keyok
            CrypterOk.IV = keyok 'qui sert de vecteur d’initialisation

            Dim CrypteurOk As ICryptoTransform = CrypterOk.CreateEncryptor ' pour crypter
            Dim MsgCrypteOk() As Byte = CrypteurOk.TransformFinalBlock(MsgDecryp2, 0, MsgDecryp2.Length)
            reponseOkCoder = Convert.ToBase64String(MsgCrypteOk)
            '--------------------FIN CRYPTAGE-----------------------------------

            ajoute.SubItems.Add(reponseOkCoder)
            ajoute.SubItems.Add(EnonceFait.Text)
            ajoute.SubItems.Add(ReponseEnonce.Text)
            ajoute.SubItems.Add(Observation.Text)
            ajoute.SubItems.Add(Temps.Text)
            ajoute.SubItems.Add(Point.Text)
            ajoute.SubItems.Add(Reponse2.Text)
            ajoute.SubItems.Add(Reponse2Ok.Text)
            ' Clearing the local reference leaves the item in ListView1.
            ajoute = Nothing

        Else
            ' Same row layout as the first branch. Any change to the columns must be made in both
            ' branches and in the export line.
            Dim nouveau As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            nouveau.SubItems.Add(NomUtilisateur.Text)
            nouveau.SubItems.Add(MatiereFait.Text)
            nouveau.SubItems.Add(LessonFait.Text)
            nouveau.SubItems.Add(NiveauFait.Text)
            nouveau.SubItems.Add(OperationFait.Text)
            '--------------------CRYPTAGE REPONSE------------------------------
            Dim MsgDecryp() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)

            Dim key() As Byte = Encoding.UTF8.GetBytes("abcde123") 'clé secrète
            ' DES, triple DES, RC2 et Rijndael peuvent servir d’alternatives
            Dim Crypter As New DESCryptoServiceProvider
            Crypter.Key = key
            Crypter.IV = key 'qui sert de vecteur d’initialisation
            Dim Crypteur As ICryptoTransform = Crypter.CreateEncryptor ' pour crypter
            Dim MsgCrypte() As Byte = Crypteur.TransformFinalBlock(MsgDecryp, 0, MsgDecryp.Length)
            reponseCoder = Convert.ToBase64String(MsgCrypte)
            nouveau.SubItems.Add(reponseCoder)


            Dim MsgDecryp2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim keyok() As Byte = Encoding.UTF8.GetBytes("abcde123") 'clé secrète
            ' DES, triple DES, RC2 et Rijndael peuvent servir d’alternatives

            Dim CrypterOk As New DESCryptoServiceProvider
            CrypterOk.Key = keyok
            CrypterOk.IV = keyok 'qui sert de vecteur d’initialisation

            Dim CrypteurOk As ICryptoTransform = CrypterOk.CreateEncryptor ' pour crypter
            Dim MsgCrypteOk() As Byte = CrypteurOk.TransformFinalBlock(MsgDecryp2, 0, MsgDecryp2.Length)
            reponseOkCoder = Convert.ToBase64String(MsgCrypteOk)
            '--------------------FIN CRYPTAGE-----------------------------------

            nouveau.SubItems.Add(reponseOkCoder)
            nouveau.SubItems.Add(EnonceFait.Text)
            nouveau.SubItems.Add(ReponseEnonce.Text)
            nouveau.SubItems.Add(Observation.Text)
            nouveau.SubItems.Add(Temps.Text)
            nouveau.SubItems.Add(Point.Text)
            nouveau.SubItems.Add(Reponse2.Text)
            nouveau.SubItems.Add(Reponse2Ok.Text)
            nouveau = Nothing
        End If

        '////////////////////////////////Ajoute à la liste/////////////////////////////////////
        DateDuJour.Text = Date.Now
        ' Refreshes the date and user name for the next row. The name is read from
        ' Identification.Login.
        NomUtilisateur.Text = Identification.Login.Text
        ' Clearing must come after the row is built, because the row reads these fields.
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

        'export données fichier texte
        Dim objWriter As New System.IO.StreamWriter(textfile1)
        ' The file is recreated from every row of ListView1 on each submission, one line per row
        ' with the columns joined by "|". Each row must have at least 15 columns, or SubItems(14)
        ' throws.
        For Each hihi As ListViewItem In ListView1.Items
            objWriter.WriteLine(hihi.Text + "" + "|" + "" + hihi.SubItems(1).Text + "" + "|" + "" + hihi.SubItems(2).Text + "" + "|" + "" + hihi.SubItems(3).Text + "" + "|" + "" + hihi.SubItems(4).Text + "" + "|" + "" + hihi.SubItems(5).Text + "" + "|" + "" + hihi.SubItems(6).Text + "" + "|" + "" + hihi.SubItems(7).Text + "" + "|" + "" + hihi.SubItems(8).Text + "" + "|" + "" + hihi.SubItems(9).Text + "" + "|" + "" + hihi.SubItems(10).Text + "" + "|" + "" + hihi.SubItems(11).Text + "" + "|" + "" + hihi.SubItems(12).Text + "" + "|" + "" + hihi.SubItems(13).Text + "" + "|" + "" + hihi.SubItems(14).Text + "")
        Next
        ' Closing flushes the buffered text to the file and releases it.
        objWriter.Close()
        ' Stays disabled so the same question cannot be submitted and recorded twice.
        BtnReponse.Enabled = False
    End Sub


End Class
