Imports System.IO 'permet de lire et de creer des fichiers textes
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class C1DevoirDevelop
    Inherits System.Windows.Forms.Form

    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As TextBox
    Friend WithEvents Point As TextBox
    Friend WithEvents Temps As TextBox


    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        'si niveau facile
        If NiveauFait.SelectedIndex = 0 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            'si la reponse est bonne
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
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text) - (Chrono.Text)

            End If

            'si la reponse est mauvaise
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text) - (Chrono.Text)
            End If

        End If

        'si niveau moyen
        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            'si la reponse est bonne
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text) - (Chrono.Text)

            End If

            'si la reponse est mauvaise
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text) - (Chrono.Text)
            End If

        End If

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

        'dès qu'il y a un 1er passage dans le programme
        If ListView1.Items.Count = 0 Then

            'On ajoute une ligne dans le controle listview (or visual basic considère la 1ère ligne, le 1er champ)
            Dim ajout As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            ajout.SubItems.Add(NomUtilisateur.Text)

            'on ajoute le contenu des textbox dans le controle listview
            ajout.SubItems.Add(MatiereFait.Text)
            ajout.SubItems.Add(LessonFait.Text)
            ajout.SubItems.Add(NiveauFait.Text)
            ajout.SubItems.Add(OperationFait.Text)


            Dim Reponsee As String = Reponse.Text


            Dim code1() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponsee)

            'clé de codage
            Dim Cle1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            'choix d'un algo de codage
            Dim codage As New System.Security.Cryptography.DESCryptoServiceProvider()

            'avec la clef
            codage.Key = Cle1
            codage.IV = Cle1
            'création de l'objet de codage
            Dim encodeur1 As System.Security.Cryptography.ICryptoTransform = codage.CreateEncryptor()

            Dim cry1() As Byte = encodeur1.TransformFinalBlock(code1, 0, code1.Length)
            '**** ici on encode le résultat en info non binaire****
            reponseCoder = Convert.ToBase64String(cry1)

            ajout.SubItems.Add(reponseCoder)

            Dim Reponsee2 As String = ReponseOk.Text

            Dim code2() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponsee2)
            'clé de codage
            Dim Cle2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            'choix d'un algo de codage
            Dim codage2 As New System.Security.Cryptography.DESCryptoServiceProvider()
            'avec la clef

            codage2.Key = Cle2
            codage2.IV = Cle2
            'création de l'objet de codage
            Dim encodeur2 As System.Security.Cryptography.ICryptoTransform = codage2.CreateEncryptor()
            Dim cry2() As Byte = encodeur2.TransformFinalBlock(code2, 0, code2.Length)

            reponseOkCoder = Convert.ToBase64String(cry2)
            ajout.SubItems.Add(reponseOkCoder)

            ajout.SubItems.Add(EnonceFait.Text)
            ajout.SubItems.Add(ReponseEnonce.Text)
            ajout.SubItems.Add(Observation.Text)
            ajout.SubItems.Add(Temps.Text)
            ajout.SubItems.Add(Point.Text)
            ajout.SubItems.Add(Reponse2.Text)
            ajout.SubItems.Add(Reponse2Ok.Text)


            ajout = Nothing

            'Tes dès qu'il y a un 2eme passage dans le programme
        Else

            Dim ajout2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            ajout2.SubItems.Add(NomUtilisateur.Text)

            'on ajoute le contenu des textbox dans le controle listview
            ajout2.SubItems.Add(MatiereFait.Text)
            ajout2.SubItems.Add(LessonFait.Text)
            ajout2.SubItems.Add(NiveauFait.Text)
            ajout2.SubItems.Add(OperationFait.Text)


            Dim Repons As String = Reponse.Text
            Dim code11() As Byte = System.Text.Encoding.UTF8.GetBytes(Repons)

            Dim Cle11() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            'choix d'un algo de codage
            Dim codage7 As New System.Security.Cryptography.DESCryptoServiceProvider()
            'avec la clef
            codage7.Key = Cle11
            codage7.IV = Cle11
            'création de l'objet de codage
            Dim encodeur11 As System.Security.Cryptography.ICryptoTransform = codage7.CreateEncryptor()
            Dim cry11() As Byte = encodeur11.TransformFinalBlock(code11, 0, code11.Length)
            '**** ici on encode le résultat en info non binaire****
            reponseCoder = Convert.ToBase64String(cry11)

            ajout2.SubItems.Add(reponseCoder)

            Dim Reponsee3 As String = ReponseOk.Text

            Dim code22() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponsee3)
            'clé de codage
            Dim Cle22() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            'choix d'un algo de codage
            Dim codage8 As New System.Security.Cryptography.DESCryptoServiceProvider()
            'avec la clef

            codage8.Key = Cle22
            codage8.IV = Cle22
            'création de l'objet de codage
            Dim encodeur22 As System.Security.Cryptography.ICryptoTransform = codage8.CreateEncryptor()
            Dim cry22() As Byte = encodeur22.TransformFinalBlock(code22, 0, code22.Length)

            reponseOkCoder = Convert.ToBase64String(cry22)
            ajout2.SubItems.Add(reponseOkCoder)

            ajout2.SubItems.Add(EnonceFait.Text)
            ajout2.SubItems.Add(ReponseEnonce.Text)
            ajout2.SubItems.Add(Observation.Text)
            ajout2.SubItems.Add(Temps.Text)
            ajout2.SubItems.Add(Point.Text)
            ajout2.SubItems.Add(Reponse2.Text)
            ajout2.SubItems.Add(Reponse2Ok.Text)


            ajout2 = Nothing

        End If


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

        'on cree un objet 'écriture dans un fichier texte' qui va ecrire dans le fichier text appelé 'textfile1'. On le declare tout en haut de ce code dans la partie 'declarations'
        Dim Ecriture1 As StreamWriter = New StreamWriter(textfile1)
        'on ajoute une ligne dans le fichier texte avant de le sauvegarder . préparation de la ligne à écrire:
        'cette ligne commande à écrire la valeur dans le text box dans le fichier texte
        For Each item As ListViewItem In ListView1.Items
            Ecriture1.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)

        Next

        Ecriture1.Close() ''on clot le fichier pour que le systeme puisse le liberer
        BtnReponse.Enabled = False
    End Sub


End Class
