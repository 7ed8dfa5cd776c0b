Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim item4 As ListViewItem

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

    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        'activé le bouton recommencer et convertir quand la réponse est bonne ou fausse 
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            EnonceFait.Text = Nombre1.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " = " + ReponseOk.Text

            '-----Si la réponse est bonne------------
            If Reponse.Text = (Tampon1Ok.Text + Nombre2.Text) Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True

                '-----Observation et point dans le ChangeLabel la table "tblQuestionnaire"---------

                'Ecrire Observation dans la table "tblQuestionnaire"
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text

                'Ecrire les points dans la table "tblQuestionnaire"
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text

                'Calculer les temps mis dans la table "tblQuestionnaire"
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text

            End If

            '-----Si la réponse est fausse------------------
            If Reponse.Text <> (Tampon1Ok.Text + Nombre2.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                '-----Observation et point dans la table "tblQuestionnaire"---------

                'Ecrire Observation  dans la table "tblQuestionnaire"
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text

                'Ecrire les points dans la table "tblQuestionnaire"
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text

                'Calculer les temps mis dans la table "tblQuestionnaire"
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If

        End If


        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            EnonceFait.Text = Nombre1.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " = " + ReponseOk.Text

            '-----Si la réponse est bonne------------
            If Reponse.Text = (Tampon1Ok.Text + Nombre2.Text) Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                '-----Observation et point dans le ChangeLabel la table "tblQuestionnaire"---------

                'Ecrire Observation dans la table "tblQuestionnaire"
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text

                'Ecrire les points dans la table "tblQuestionnaire"
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text

                'Calculer les temps mis dans la table "tblQuestionnaire"
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text

            End If

            '-----Si la réponse est fausse------------------
            If Reponse.Text <> (Tampon1Ok.Text + Nombre2.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                '-----Observation et point dans la table "tblQuestionnaire"---------

                'Ecrire Observation  dans la table "tblQuestionnaire"
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text

                'Ecrire les points dans la table "tblQuestionnaire"
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text

                'Calculer les temps mis dans la table "tblQuestionnaire"
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            EnonceFait.Text = Nombre1.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " = " + ReponseOk.Text

            '-----Si la réponse est bonne------------
            If Reponse.Text = (Tampon1Ok.Text + Nombre2.Text) Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                '-----Observation et point dans le ChangeLabel la table "tblQuestionnaire"---------

                'Ecrire Observation dans la table "tblQuestionnaire"
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text

                'Ecrire les points dans la table "tblQuestionnaire"
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text

                'Calculer les temps mis dans la table "tblQuestionnaire"
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text

            End If

            '-----Si la réponse est fausse------------------
            If Reponse.Text <> (Tampon1Ok.Text + Nombre2.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                '-----Observation et point dans la table "tblQuestionnaire"---------

                'Ecrire Observation  dans la table "tblQuestionnaire"
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text

                'Ecrire les points dans la table "tblQuestionnaire"
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text

                'Calculer les temps mis dans la table "tblQuestionnaire"
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If

        End If


        '-----Si la réponse est bonne dans le ListView1------------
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


        '-----Si la réponse est fausse dans le ListView1------------------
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

        '-----Observation et point dans le List View-----------
        'Uniquement pour le premier observation

        If ListView1.Items.Count = 0 Then

            Dim item5 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item5.SubItems.Add(NomUtilisateur.Text)
            item5.SubItems.Add(MatiereFait.Text)
            item5.SubItems.Add(LessonFait.Text)
            item5.SubItems.Add(NiveauFait.Text)
            item5.SubItems.Add(OperationFait.Text)

            'mettre en Byte le contenu de Réponse
            Dim byteMessage1 As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

            'encrypter le mot de passe 
            Dim byteEncryptionKey1 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider1 As New DESCryptoServiceProvider

            objDESCryptoServiceProvider1.Key = byteEncryptionKey1
            objDESCryptoServiceProvider1.IV = byteEncryptionKey1

            Dim objICryptoTransform1 As ICryptoTransform = objDESCryptoServiceProvider1.CreateEncryptor

            Dim byteMessageEncrypted As Byte() = objICryptoTransform1.TransformFinalBlock(byteMessage1, 0, byteMessage1.Length)

            'Convertir Reponse encrypter en string et écrire le contenu dans la table "tblQuestionnaire"

            reponseCoder = Convert.ToBase64String(byteMessageEncrypted)
            item5.SubItems.Add(reponseCoder)

            'mettre en Byte le contenu de ReponseOk
            Dim byteMessage2 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

            'encrypter le mot de passe 
            Dim byteEncryptionKey2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider2 As New DESCryptoServiceProvider

            objDESCryptoServiceProvider2.Key = byteEncryptionKey2
            objDESCryptoServiceProvider2.IV = byteEncryptionKey2

            Dim objICryptoTransform2 As ICryptoTransform = objDESCryptoServiceProvider2.CreateEncryptor

            Dim byteMessageEncrypted2 As Byte() = objICryptoTransform2.TransformFinalBlock(byteMessage2, 0, byteMessage2.Length)

            'Convertir Reponse encrypter en string et écrire le contenu dans la table "tblQuestionnaire"

            reponseOkCoder = Convert.ToBase64String(byteMessageEncrypted2)

            item5.SubItems.Add(reponseOkCoder)


            item5.SubItems.Add(EnonceFait.Text)
            item5.SubItems.Add(ReponseEnonce.Text)
            item5.SubItems.Add(Observation.Text)
            item5.SubItems.Add(Temps.Text)
            item5.SubItems.Add(Point.Text)
            item5.SubItems.Add(Reponse2.Text)
            item5.SubItems.Add(Reponse2Ok.Text)
            item5 = Nothing

        Else
            '-----Observation et point dans le List View-----------
            'Ecrire dans la tabe "tblObservation"

            Dim item5 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item5.SubItems.Add(NomUtilisateur.Text)
            item5.SubItems.Add(MatiereFait.Text)
            item5.SubItems.Add(LessonFait.Text)
            item5.SubItems.Add(NiveauFait.Text)
            item5.SubItems.Add(OperationFait.Text)

            'mettre en Byte le contenu de Réponse
            Dim byteMessage1 As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

            'encrypter le mot de passe 
            Dim byteEncryptionKey1 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider1 As New DESCryptoServiceProvider

            objDESCryptoServiceProvider1.Key = byteEncryptionKey1
            objDESCryptoServiceProvider1.IV = byteEncryptionKey1

            Dim objICryptoTransform1 As ICryptoTransform = objDESCryptoServiceProvider1.CreateEncryptor

            Dim byteMessageEncrypted As Byte() = objICryptoTransform1.TransformFinalBlock(byteMessage1, 0, byteMessage1.Length)

            'Convertir Reponse encrypter en string et écrire le contenu dans la table "tblQuestionnaire"

            reponseCoder = Convert.ToBase64String(byteMessageEncrypted)
            item5.SubItems.Add(reponseCoder)

            'mettre en Byte le contenu de ReponseOk
            Dim byteMessage2 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

            'encrypter le mot de passe 
            Dim byteEncryptionKey2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider2 As New DESCryptoServiceProvider

            objDESCryptoServiceProvider2.Key = byteEncryptionKey2
            objDESCryptoServiceProvider2.IV = byteEncryptionKey2

            Dim objICryptoTransform2 As ICryptoTransform = objDESCryptoServiceProvider2.CreateEncryptor

            Dim byteMessageEncrypted2 As Byte() = objICryptoTransform2.TransformFinalBlock(byteMessage2, 0, byteMessage2.Length)

            'Convertir Reponse encrypter en string et écrire le contenu dans la table "tblQuestionnaire"

            reponseOkCoder = Convert.ToBase64String(byteMessageEncrypted2)

            item5.SubItems.Add(reponseOkCoder)


            item5.SubItems.Add(EnonceFait.Text)
            item5.SubItems.Add(ReponseEnonce.Text)
            item5.SubItems.Add(Observation.Text)
            item5.SubItems.Add(Temps.Text)
            item5.SubItems.Add(Point.Text)
            item5.SubItems.Add(Reponse2.Text)
            item5.SubItems.Add(Reponse2Ok.Text)
            item5 = Nothing

        End If

        '-----Identification de l'utilisateur (Besoin)
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""

        'vider les textes de Reponse et Reponse2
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

        Dim sw As StreamWriter = New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            sw.WriteLine(item.Text & "|" & item.SubItems.Item(1).Text & "|" & item.SubItems.Item(2).Text & "|" & item.SubItems.Item(3).Text & "|" & item.SubItems.Item(4).Text & "|" & item.SubItems.Item(5).Text & "|" & item.SubItems.Item(6).Text & "|" & item.SubItems.Item(7).Text & "|" & item.SubItems.Item(8).Text & "|" & item.SubItems.Item(9).Text & "|" & item.SubItems.Item(10).Text & "|" & item.SubItems.Item(11).Text & "|" & item.SubItems.Item(12).Text & "|" & item.SubItems.Item(13).Text & "|" & item.SubItems.Item(14).Text)


        Next

        sw.Close()
        BtnReponse.Enabled = False
    End Sub
End Class
