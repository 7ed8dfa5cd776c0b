Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class FC1DevoirDevelop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Temps shows how much of the countdown was used: the starting count in ListView4 minus what
    ''' remains in Chrono.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Hold the Base64 forms of the latest typed answer and the latest expected answer, set each
    ''' time a row is added to ListView1.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String


    ''' <summary>
    ''' Checks the typed answer against the expected one, shows success or failure and stops the
    ''' countdown. It then appends a record to ListView1 and rewrites textfile1 with every record.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then

            ' Levels 0 and 1 take the expected answer from Tampon1Ok. EnonceFait and ReponseEnonce
            ' then hold the typed text and the expected text.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text


            ' The comparison is on the exact text, so 4.50 does not match 4.5. A correct answer
            ' takes its observation and points from ListView4 row 0. Temps is the count used: a
            ' start of 60 with 45 left gives 15.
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

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            ' This block does not change Reponse or Tampon1Ok, so exactly one of the two checks
            ' runs. A wrong answer reads ListView4 row 1.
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
        ' Level 1 uses the same checks and ListView4 rows as level 0, except that Nombre2 is left
        ' as it is.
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

        ' Runs for every level after the per-level blocks and gives the verdict against ReponseOk.
        ' This is the step that re-enables BtnOperation and NiveauFait so a new question can be
        ' chosen. For a level other than 0 or 1, ReponseOk keeps whatever it held before this
        ' click.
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


        ' The two conditions are complementary, so exactly one of these blocks runs.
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

        ' Both branches append the same 15-column row, with the date as item text followed by 14
        ' subitems. The order must match what the save loop reads as subitems 1 to 14.
        If ListView1.Items.Count = 0 Then

            Dim NouveauResultat As ListViewItem
            NouveauResultat = ListView1.Items.Add(DateDuJour.Text)
            NouveauResultat.SubItems.Add(NomUtilisateur.Text)
            NouveauResultat.SubItems.Add(MatiereFait.Text)
            NouveauResultat.SubItems.Add(LessonFait.Text)
            NouveauResultat.SubItems.Add(NiveauFait.Text)
            NouveauResultat.SubItems.Add(OperationFait.Text)

            'Cryptage reponse1
            Dim Tabfinal1() As Byte
            Dim accord1() As Byte
            Dim tab1() As Byte
            Dim acrypto1 As ICryptoTransform
            ' The answer text becomes UTF-8 bytes and is encrypted with DES, using the key
            ' string's bytes as both key and IV; this requires the string to encode to exactly 8
            ' bytes. The ciphertext is padded to whole 8-byte blocks and stored as Base64, which
            ' never contains '|'.
            tab1 = Encoding.UTF8.GetBytes(Reponse.Text)
            accord1 = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim Crypto1 As New DESCryptoServiceProvider
            Crypto1.Key = accord1
            Crypto1.IV = accord1
            acrypto1 = Crypto1.CreateEncryptor
            Tabfinal1 = acrypto1.TransformFinalBlock(tab1, 0, tab1.Length)
            reponseCoder = Convert.ToBase64String(Tabfinal1)
            NouveauResultat.SubItems.Add(reponseCoder)

            'Cryptage Reponse1Ok
            Dim Tabfinal1Ok() As Byte
            Dim accord1Ok() As Byte
            Dim tab1Ok() As Byte
            Dim acrypto1Ok As ICryptoTransform
            ' The expected answer goes through the same steps with the same key and IV, so
            ' identical texts produce identical Base64 strings.
            tab1Ok = Encoding.UTF8.GetBytes(ReponseOk.Text)
            accord1Ok = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim Crypto1Ok As New DESCryptoServiceProvider
            Crypto1Ok.Key = accord1Ok
            Crypto1Ok.IV = accord1Ok
            acrypto1Ok = Crypto1Ok.CreateEncryptor
            Tabfinal1Ok = acrypto1Ok.TransformFinalBlock(tab1Ok, 0, tab1Ok.Length)
            reponseOkCoder = Convert.ToBase64String(Tabfinal1Ok)
            NouveauResultat.SubItems.Add(reponseOkCoder)

            NouveauResultat.SubItems.Add(EnonceFait.Text)
            NouveauResultat.SubItems.Add(ReponseEnonce.Text)
            NouveauResultat.SubItems.Add(Observation.Text)
            NouveauResultat.SubItems.Add(Temps.Text)
            NouveauResultat.SubItems.Add(Point.Text)
            NouveauResultat.SubItems.Add(Reponse2.Text)
            NouveauResultat.SubItems.Add(Reponse2Ok.Text)
            ' Only the local reference is cleared; the item itself stays in ListView1.
            NouveauResultat = Nothing
        Else
            Dim NouveauResultat As ListViewItem
            NouveauResultat = ListView1.Items.Add(DateDuJour.Text)
            NouveauResultat.SubItems.Add(NomUtilisateur.Text)
            NouveauResultat.SubItems.Add(MatiereFait.Text)
            NouveauResultat.SubItems.Add(LessonFait.Text)
            NouveauResultat.SubItems.Add(NiveauFait.Text)
            NouveauResultat.SubItems.Add(OperationFait.Text)

            'Cryptage reponse1
            Dim Tabfinal1() As Byte
            Dim accord1() As Byte
            Dim tab1() As Byte
            Dim acrypto1 As ICryptoTransform
            tab1 = Encoding.UTF8.GetBytes(Reponse.Text)
            accord1 = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim Crypto1 As New DESCryptoServiceProvider
            Crypto1.Key = accord1
            Crypto1.IV = accord1
            acrypto1 = Crypto1.CreateEncryptor
            Tabfinal1 = acrypto1.TransformFinalBlock(tab1, 0, tab1.Length)
            reponseCoder = Convert.ToBase64String(Tabfinal1)
            NouveauResultat.SubItems.Add(reponseCoder)

            'Cryptage Reponse1Ok
            Dim Tabfinal1Ok() As Byte
            Dim accord1Ok() As Byte
            Dim tab1Ok() As Byte
            Dim acrypto1Ok As ICryptoTransform
            tab1Ok = Encoding.UTF8.GetBytes(ReponseOk.Text)
            accord1Ok = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim Crypto1Ok As New DESCryptoServiceProvider
            Crypto1Ok.Key = accord1Ok
            Crypto1Ok.IV = accord1Ok
            acrypto1Ok = Crypto1Ok.CreateEncryptor
            Tabfinal1Ok = acrypto1Ok.TransformFinalBlock(tab1Ok, 0, tab1Ok.Length)
            reponseOkCoder = Convert.ToBase64String(Tabfinal1Ok)
            NouveauResultat.SubItems.Add(reponseOkCoder)

            NouveauResultat.SubItems.Add(EnonceFait.Text)
            NouveauResultat.SubItems.Add(ReponseEnonce.Text)
            NouveauResultat.SubItems.Add(Observation.Text)
            NouveauResultat.SubItems.Add(Temps.Text)
            NouveauResultat.SubItems.Add(Point.Text)
            NouveauResultat.SubItems.Add(Reponse2.Text)
            NouveauResultat.SubItems.Add(Reponse2Ok.Text)
            NouveauResultat = Nothing
        End If

        ' Resets the form for the next record: a new timestamp, the login name from the
        ' Identification form, and emptied fields.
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


        ' Opening the writer on textfile1 replaces the file. Every row in ListView1 is then
        ' written again, with columns 0 to 14 joined by '|'.
        Dim Enregistrer As New StreamWriter(textfile1)

        For Each EnregResultat As ListViewItem In ListView1.Items

            Enregistrer.WriteLine(EnregResultat.Text + "|" + EnregResultat.SubItems(1).Text + "|" + EnregResultat.SubItems(2).Text + "|" + EnregResultat.SubItems(3).Text + "|" + EnregResultat.SubItems(4).Text + "|" + EnregResultat.SubItems(5).Text + "|" + EnregResultat.SubItems(6).Text + "|" + EnregResultat.SubItems(7).Text + "|" + EnregResultat.SubItems(8).Text + "|" + EnregResultat.SubItems(9).Text + "|" + EnregResultat.SubItems(10).Text + "|" + EnregResultat.SubItems(11).Text + "|" + EnregResultat.SubItems(12).Text + "|" + EnregResultat.SubItems(13).Text + "|" + EnregResultat.SubItems(14).Text)

        Next

        Enregistrer.Close()
        ' Keeps the same question from being submitted a second time.
        BtnReponse.Enabled = False
    End Sub


End Class
