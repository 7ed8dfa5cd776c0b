Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grades the typed answer against the expected answer for the chosen level, shows right or
    ''' wrong feedback, logs the attempt to ListView1 and rewrites the whole log file. The level
    ''' handler must run first, because it fills Tampon1Ok, Longueur, Largeur, Peri and
    ''' QuestionRectangle, which this click reads. Each level branch builds two worked statements,
    ''' one with the student's answer and one with the correct answer. It takes the observation,
    ''' points and time from ListView4, where row 0 holds the values for a right answer and row 1
    ''' those for a wrong one. A shared block then enables the level choice again, and the form
    ''' fields are cleared so that the next problem starts blank.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 of the encrypted expected answer from the last click.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Answers are compared as exact strings, unit included, so for Tampon1Ok "200m" the entry
    ''' "200m" is right and "200" or "200 m" is wrong.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Level 0, perimeter: subitems 3 and 4 of the question row start the student's statement
        ' and the correct statement.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionRectangle.SubItems(3).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & Reponse.Text
            ReponseEnonce.Text = QuestionRectangle.SubItems(4).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & ReponseOk.Text
            ' The two Ifs are exact opposites, so exactly one branch runs for each click.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Nombre2 is made visible only on a right answer at this level.
                Nombre2.Visible = True
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Subtracting one text from another makes Visual Basic convert both to numbers, so
                ' "60" - "45" gives 15. Text that is not numeric throws InvalidCastException.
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
                ' A wrong answer takes its observation and points from row 1, but both branches
                ' read the time from row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If


        ' Level 1, area: the statements use subitems 6 and 7, and the expected text carries "m²".
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionRectangle.SubItems(6).Text & Longueur & "m x " & Largeur & "m = " & Reponse.Text
            ReponseEnonce.Text = QuestionRectangle.SubItems(7).Text & Longueur & "m x " & Largeur & "m = " & ReponseOk.Text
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


        ' Level 2, width: this branch compares against ReponseOk, which was just set equal to
        ' Tampon1Ok, so the result matches the other levels.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' This restates the method, for example (200m/2) - 62m = 38m, with the student's
            ' answer in place of 38m.
            EnonceFait.Text = QuestionRectangle.SubItems(10).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & Reponse.Text
            ReponseEnonce.Text = QuestionRectangle.SubItems(11).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & ReponseOk.Text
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


        ' This block runs whatever the level index is. It enables BtnOperation and NiveauFait
        ' again, so picking a level rebuilds a problem through the level handler.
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


        ' Both branches append the same fifteen fields in the same order, so a first row and later
        ' rows have the same layout.
        If ListView1.Items.Count = 0 Then
            Dim maListe As ListViewItem

            maListe = ListView1.Items.Add(DateDuJour.Text)
            maListe.SubItems.Add(NomUtilisateur.Text)
            maListe.SubItems.Add(MatiereFait.Text)
            maListe.SubItems.Add(LessonFait.Text)
            maListe.SubItems.Add(NiveauFait.Text)
            maListe.SubItems.Add(OperationFait.Text)
            ' le code à base64 ''' 

            Dim mesDonnees() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key() As Byte = Encoding.UTF8.GetBytes("abcde123") '8 caractere donc 64bits
            Dim des As New DESCryptoServiceProvider 'on déclare une nouvelle instance du « cryptoFournisseur »
            des.Key = key
            des.IV = key 'permet d'utiliser le même vecteur d'initialisation pour le cryptage et le décryptage (en fait, on utilise le même tableau key pour les deux)
            Dim cryptIt2 As ICryptoTransform = des.CreateEncryptor
            ' DESCryptoServiceProvider defaults to CBC mode with PKCS7 padding, so the output is a
            ' whole number of 8-byte blocks. An empty answer still gives one block, which is 12
            ' Base64 characters.
            Dim cryptIt2Donnees() As Byte = cryptIt2.TransformFinalBlock(mesDonnees, 0, mesDonnees.Length)

            reponseCoder = Convert.ToBase64String(cryptIt2Donnees)
            maListe.SubItems.Add(reponseCoder)

            ' The same key and IV are used, so equal answer texts give equal Base64 strings. The
            ' stored student answer and expected answer can then be compared without decrypting
            ' them. Both values are encrypted here, and nothing is decrypted.
            Dim mesDonneesOk() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyOk() As Byte = Encoding.UTF8.GetBytes("abcde123") '8 caractere donc 64bits
            Dim decrypter As New DESCryptoServiceProvider
            decrypter.Key = keyOk
            decrypter.IV = keyOk
            Dim cryptIt3 As ICryptoTransform = decrypter.CreateEncryptor
            Dim cryptIt3DonneesOk() As Byte = cryptIt3.TransformFinalBlock(mesDonneesOk, 0, mesDonneesOk.Length)

            reponseOkCoder = Convert.ToBase64String(cryptIt3DonneesOk)
            maListe.SubItems.Add(reponseOkCoder)


            ' The column order matters, because the write loop below reads subitems 1 to 14 by
            ' position and the file is read back in this order.
            maListe.SubItems.Add(EnonceFait.Text)
            maListe.SubItems.Add(ReponseEnonce.Text)
            maListe.SubItems.Add(Observation.Text)
            maListe.SubItems.Add(Temps.Text)
            maListe.SubItems.Add(Point.Text)
            maListe.SubItems.Add(Reponse2.Text)
            maListe.SubItems.Add(Reponse2Ok.Text)

            ' Only the local reference is cleared, and the item stays in ListView1.
            maListe = Nothing
        Else

            Dim maListe2 As ListViewItem

            maListe2 = ListView1.Items.Add(DateDuJour.Text)
            maListe2.SubItems.Add(NomUtilisateur.Text)
            maListe2.SubItems.Add(MatiereFait.Text)
            maListe2.SubItems.Add(LessonFait.Text)
            maListe2.SubItems.Add(NiveauFait.Text)
            maListe2.SubItems.Add(OperationFait.Text)
            ' le code à base64 ''' 
            Dim mesDonnees() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key() As Byte = Encoding.UTF8.GetBytes("abcde123") '8 caractere donc 64bits
            Dim des As New DESCryptoServiceProvider 'on déclare une nouvelle instance du « cryptoFournisseur »
            des.Key = key
            des.IV = key 'permet d'utiliser le même vecteur d'initialisation pour le cryptage et le décryptage (en fait, on utilise le même tableau key pour les deux)
            Dim cryptIt2 As ICryptoTransform = des.CreateEncryptor
            Dim cryptIt2Donnees() As Byte = cryptIt2.TransformFinalBlock(mesDonnees, 0, mesDonnees.Length)

            reponseCoder = Convert.ToBase64String(cryptIt2Donnees)
            maListe2.SubItems.Add(reponseCoder)

            Dim mesDonneesOk() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyOk() As Byte = Encoding.UTF8.GetBytes("abcde123") '8 caractere donc 64bits
            Dim decrypter As New DESCryptoServiceProvider
            decrypter.Key = keyOk
            decrypter.IV = keyOk
            Dim cryptIt3 As ICryptoTransform = decrypter.CreateEncryptor
            Dim cryptIt3DonneesOk() As Byte = cryptIt3.TransformFinalBlock(mesDonneesOk, 0, mesDonneesOk.Length)

            reponseOkCoder = Convert.ToBase64String(cryptIt3DonneesOk)
            maListe2.SubItems.Add(reponseOkCoder)


            maListe2.SubItems.Add(EnonceFait.Text)
            maListe2.SubItems.Add(ReponseEnonce.Text)
            maListe2.SubItems.Add(Observation.Text)
            maListe2.SubItems.Add(Temps.Text)
            maListe2.SubItems.Add(Point.Text)
            maListe2.SubItems.Add(Reponse2.Text)
            maListe2.SubItems.Add(Reponse2Ok.Text)
            maListe2 = Nothing
        End If

        ' The date is refreshed after the row is added, so the next row records the time this
        ' click finished, not the time of its own answer.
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
        ' StreamWriter with a path overwrites the file, so the file always mirrors the full
        ' contents of ListView1 after each answer.
        Dim NewFichier As New StreamWriter(textfile1)

        For Each itemx As ListViewItem In ListView1.Items
            ' Each item must have at least fifteen fields, or this throws
            ' ArgumentOutOfRangeException. Fields are joined with pipes to match the pipe split
            ' used when loading, so a pipe inside a field shifts the columns on reload.
            NewFichier.WriteLine(itemx.Text + "|" + itemx.SubItems(1).Text + "|" + itemx.SubItems(2).Text + "|" + itemx.SubItems(3).Text + "|" + itemx.SubItems(4).Text + "|" + itemx.SubItems(5).Text + "|" + itemx.SubItems(6).Text + "|" + itemx.SubItems(7).Text + "|" + itemx.SubItems(8).Text + "|" + itemx.SubItems(9).Text + "|" + itemx.SubItems(10).Text + "|" + itemx.SubItems(11).Text + "|" + itemx.SubItems(12).Text + "|" + itemx.SubItems(13).Text + "|" + itemx.SubItems(14).Text)
        Next
        NewFichier.Close()
        ' The answer button stays disabled until other code enables it for the next problem.
        BtnReponse.Enabled = False
    End Sub

End Class
