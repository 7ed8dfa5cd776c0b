Imports System.Windows.Forms.VisualStyles
Imports System.Security
Imports System.Text
Imports System.Threading
Imports System.IO
Imports System.Security.Cryptography

Imports AxWMPLib

Partial Public Class C1DevoirFacto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks a submitted answer against the expected one, shows whether it was found or missed,
    ''' then logs and saves the attempt. For levels 0 and 1, the expected answer is first taken from
    ''' Tampon1Ok. The remark and points then come from row 0 of ListView4 on success or row 1 on
    ''' failure. A second, level-independent comparison sets the result display and unlocks the next
    ''' operation. The attempt is appended to ListView1 as a 15-column row with both answers
    ''' DES-encrypted and Base64-encoded, the inputs are cleared, and textfile1 is rewritten from
    ''' every row. reponseCoder and reponseOkCoder keep the last two encrypted values.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' The click handler fills EnonceFait, ReponseEnonce, Observation, Point and Temps for the log
    ''' row and clears them afterwards, along with Nombre1.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' At level 0 the expected answer comes from Tampon1Ok and is also copied to the statement
        ' fields; a match additionally reveals Nombre2.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ' Exactly one of this If and the next runs, since the second tests the negation; both
            ' stop the timer and lock both answer boxes.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = (True)
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Time taken is the allowed time in row 0 of ListView4 minus the remaining Chrono,
                ' both converted from text: 60 allowed and 45 left gives 15.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Not (Reponse.Text = Tampon1Ok.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' A miss takes its remark and points from row 1 of ListView4, but the time still
                ' comes from row 0, the only row read for the allowed time.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        ' Level 1 does the same as level 0, except that Nombre2 stays hidden on success.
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
            If Not (Reponse.Text = Tampon1Ok.Text) Then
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
        ' This comparison runs for every level. For levels 0 and 1, ReponseOk was just set to
        ' Tampon1Ok, so it agrees with the result above; for other levels it uses whatever
        ' ReponseOk already held. Both outcomes re-enable BtnOperation and NiveauFait so a new
        ' operation can be chosen, but unlike the level blocks they leave Reponse2 enabled.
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
        If Not (Reponse.Text = ReponseOk.Text) Then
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
        ' Both branches add the same row; the write loop below reads indexes 0 to 14, so the row
        ' must keep these 15 columns, here ending with Reponse2 and Reponse2Ok.
        If ListView1.Items.Count = 0 Then
            Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)
            ' reponse1 de l'utilisateur
            Dim octetTexte As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            ' The 8-character string gives the 8-byte key DES requires and is reused as the IV.
            ' With default CBC mode and PKCS7 padding, a 5-byte answer becomes one 8-byte block,
            ' or 12 Base64 characters.
            Dim cleTexte As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim randomAES As New System.Security.Cryptography.DESCryptoServiceProvider
            randomAES.Key = cleTexte
            randomAES.IV = cleTexte

            Dim encryptor As ICryptoTransform = randomAES.CreateEncryptor()
            Dim encrypteTexte() As Byte = encryptor.TransformFinalBlock(octetTexte, 0, octetTexte.Length)
            reponseCoder = Convert.ToBase64String(encrypteTexte)

            lvi.SubItems.Add(reponseCoder)

            'Reponse juste
            Dim octetTexte2 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encrypted with an identical key and IV in a separate
            ' provider, so both columns decrypt with the same settings.
            Dim cleTexte2 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim randomAES2 As New System.Security.Cryptography.DESCryptoServiceProvider
            randomAES2.Key = cleTexte2
            randomAES2.IV = cleTexte2

            Dim encryptor2 As ICryptoTransform = randomAES2.CreateEncryptor()
            Dim encrypteTexte2() As Byte = encryptor2.TransformFinalBlock(octetTexte2, 0, octetTexte2.Length)
            reponseOkCoder = Convert.ToBase64String(encrypteTexte2)
            ' fin

            lvi.SubItems.Add(reponseOkCoder)
            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reponse2.Text)
            lvi.SubItems.Add(Reponse2Ok.Text)
            lvi = Nothing
        Else
            Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)
            ' reponse1 de l'utilisateur
            Dim octetTexte As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            Dim cleTexte As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim randomAES As New System.Security.Cryptography.DESCryptoServiceProvider
            randomAES.Key = cleTexte
            randomAES.IV = cleTexte

            Dim encryptor As ICryptoTransform = randomAES.CreateEncryptor()
            Dim encrypteTexte() As Byte = encryptor.TransformFinalBlock(octetTexte, 0, octetTexte.Length)
            reponseCoder = Convert.ToBase64String(encrypteTexte)

            lvi.SubItems.Add(reponseCoder)

            'Reponse juste
            Dim octetTexte2 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleTexte2 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

            Dim randomAES2 As New System.Security.Cryptography.DESCryptoServiceProvider
            randomAES2.Key = cleTexte2
            randomAES2.IV = cleTexte2

            Dim encryptor2 As ICryptoTransform = randomAES2.CreateEncryptor()
            Dim encrypteTexte2() As Byte = encryptor2.TransformFinalBlock(octetTexte2, 0, octetTexte2.Length)
            reponseOkCoder = Convert.ToBase64String(encrypteTexte2)
            ' fin

            lvi.SubItems.Add(reponseOkCoder)
            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reponse2.Text)
            lvi.SubItems.Add(Reponse2Ok.Text)
            lvi = Nothing
        End If
        ' The fields are cleared only after the row was built, since each SubItems.Add copied
        ' their text at that moment.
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
        ' Opening the writer this way replaces the file's contents, so after the loop textfile1
        ' holds the full ListView1, one pipe-separated line per row.
        Dim fichierStreamWriter As New StreamWriter(textfile1)
        For Each lvi As ListViewItem In ListView1.Items
            fichierStreamWriter.WriteLine(lvi.Text + "|" _
                                          + lvi.SubItems(1).Text + "|" _
                                          + lvi.SubItems(2).Text + "|" _
                                          + lvi.SubItems(3).Text + "|" _
                                          + lvi.SubItems(4).Text + "|" _
                                          + lvi.SubItems(5).Text + "|" _
                                          + lvi.SubItems(6).Text + "|" _
                                          + lvi.SubItems(7).Text + "|" _
                                          + lvi.SubItems(8).Text + "|" _
                                          + lvi.SubItems(9).Text + "|" _
                                          + lvi.SubItems(10).Text + "|" _
                                          + lvi.SubItems(11).Text + "|" _
                                          + lvi.SubItems(12).Text + "|" _
                                          + lvi.SubItems(13).Text + "|" _
                                          + lvi.SubItems(14).Text)

        Next
        fichierStreamWriter.Close()

        ' With the button disabled, a second click cannot append another row for the already
        ' cleared attempt.
        BtnReponse.Enabled = False

    End Sub


End Class
