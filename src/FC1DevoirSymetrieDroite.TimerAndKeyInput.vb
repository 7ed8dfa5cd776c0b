Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class FC1DevoirSymetrieDroite
    Inherits System.Windows.Forms.Form

    'Variable sur le chemin d'accès au programme'
    Private d As Integer
    Dim item4 As ListViewItem
    'Variable code réponses utilisateur'
    'Variable code réponse attendu'
    '____________________________________________________________
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        'Si le temps est écoulé
        If Chrono.Text = 0 Then
            Timer1.Stop() 'On arrête le chrono
            ReponseOk.Text = Tampon1Ok.Text 'on affiche la réponse attendue comme par magie!!!"
            If k = 0 Then
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = (ListView4.Items(1).SubItems(0).Text) 'ajoute l'observation 'Pas trouvé'
            Point.Text = (ListView4.Items(1).SubItems(1).Text) 'ajoute le point correspondant à l'observation'

            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text) 'Ajout du Temps utilisé pour l'observation
            '###################################################################
            'Sauvegarde de votre travail dans le fichierLog'
            '###################################################################
            If ListView1.Items.Count = 0 Then 'condition de test
                Dim item1 As ListViewItem
                item1 = ListView1.Items.Add(DateDuJour.Text) 'Ajoute la date du jour à la suite
                item1.SubItems.Add(NomUtilisateur.Text) 'nom de l'utilisateur
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)

                Dim entreeReponse As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' Créons un tableau de byte contenant la clé de chiffrement.
                Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' Créons notre objet DESCryptoServiceProvider qui s'occupera du chiffrement.
                Dim dc1 As New DESCryptoServiceProvider
                ' Assignons notre clé à notre objet DESCryptoServiceProvider
                dc1.Key = cle
                dc1.IV = cle
                ' Créons l'objet "Outil" ayant pour rôle de coder/décoder les données.
                Dim outil As ICryptoTransform = dc1.CreateEncryptor()
                ' Ici, on code nos données présentes dans la variable "entree" grâce à l'outil
                Dim donneesReponseCoder As Byte() = outil.TransformFinalBlock(entreeReponse, 0, entreeReponse.Length)
                ' On convertit nos données cryptées en format pouvant être affichés puis on les affiches.
                reponseCoder = Convert.ToBase64String(donneesReponseCoder)
                item1.SubItems.Add(reponseCoder)

                Dim entreeReponseOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text) 'On récupère les données à encoder dans un tableau de byte
                ' Créons un tableau de byte contenant la clé de chiffrement.
                Dim cleOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' Créons notre objet DESCryptoServiceProvider qui s'occupera du chiffrement.
                Dim dc2 As New DESCryptoServiceProvider
                ' Assignons notre clé à notre objet DESCryptoServiceProvider
                dc2.Key = cleOk
                dc2.IV = cleOk
                ' Créons l'objet "Outil" ayant pour rôle de coder/décoder les données.
                Dim outilOk As ICryptoTransform = dc2.CreateEncryptor()
                ' Ici, on code nos données présentes dans la variable "entree" grâce à l'outil
                Dim donneesReponseOkCoder As Byte() = outilOk.TransformFinalBlock(entreeReponseOk, 0, entreeReponseOk.Length)
                ' On convertit nos données cryptées en format pouvant être affichés puis on les affiches.
                reponseOkCoder = Convert.ToBase64String(donneesReponseOkCoder)
                item1.SubItems.Add(reponseOkCoder)
                item1.SubItems.Add(EnonceFait.Text) 'ajoute la nature de l'exercice'
                item1.SubItems.Add(ReponseEnonce.Text) 'ajoute l'énoncé de l'exercice'
                item1.SubItems.Add(Observation.Text) 'ajoute la réponse de la machine
                item1.SubItems.Add(Temps.Text) 'ajoute le temps utilisé par l'utilisateur
                item1.SubItems.Add(Point.Text) 'ajoute le point relatif à la réponse de l'utilisateur
                item1.SubItems.Add(Reste.Text) 'ajoute le temps restant pour lequel l'exercice est rater
                item1.SubItems.Add(ResteOk.Text) 'ajoute le temps restant pour lequel l'exercice est réussi
                item1 = Nothing


            Else 'on a sauvegardé un premier exercice'
                Dim item2 As ListViewItem
                item2 = ListView1.Items.Add(DateDuJour.Text) 'Ajoute la date du jour à la suite
                item2.SubItems.Add(NomUtilisateur.Text) 'nom de l'utilisateur
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)

                Dim entreeReponse As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' Créons un tableau de byte contenant la clé de chiffrement.
                Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' Créons notre objet DESCryptoServiceProvider qui s'occupera du chiffrement.
                Dim dc1 As New DESCryptoServiceProvider
                ' Assignons notre clé à notre objet DESCryptoServiceProvider
                dc1.Key = cle
                dc1.IV = cle
                ' Créons l'objet "Outil" ayant pour rôle de coder/décoder les données.
                Dim outil As ICryptoTransform = dc1.CreateEncryptor()
                ' Ici, on code nos données présentes dans la variable "entree" grâce à l'outil
                Dim donneesReponseCoder As Byte() = outil.TransformFinalBlock(entreeReponse, 0, entreeReponse.Length)
                ' On convertit nos données cryptées en format pouvant être affichés puis on les affiches.
                reponseCoder = Convert.ToBase64String(donneesReponseCoder)
                item2.SubItems.Add(reponseCoder)

                Dim entreeReponseOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text) 'On récupère les données à encoder dans un tableau de byte
                ' Créons un tableau de byte contenant la clé de chiffrement.
                Dim cleOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' Créons notre objet DESCryptoServiceProvider qui s'occupera du chiffrement.
                Dim dc2 As New DESCryptoServiceProvider
                ' Assignons notre clé à notre objet DESCryptoServiceProvider
                dc2.Key = cleOk
                dc2.IV = cleOk
                ' Créons l'objet "Outil" ayant pour rôle de coder/décoder les données.
                Dim outilOk As ICryptoTransform = dc2.CreateEncryptor()
                ' Ici, on code nos données présentes dans la variable "entree" grâce à l'outil
                Dim donneesReponseOkCoder As Byte() = outilOk.TransformFinalBlock(entreeReponseOk, 0, entreeReponseOk.Length)
                ' On convertit nos données cryptées en format pouvant être affichés puis on les affiches.
                reponseOkCoder = Convert.ToBase64String(donneesReponseOkCoder)
                item2.SubItems.Add(reponseOkCoder) 'ajoute la réponse attendue'

                item2.SubItems.Add(EnonceFait.Text) 'ajoute la nature de l'exercice'
                item2.SubItems.Add(ReponseEnonce.Text) 'ajoute l'énoncé de l'exercice'
                item2.SubItems.Add(Observation.Text) 'ajoute la réponse de la machine
                item2.SubItems.Add(Temps.Text) 'ajoute le temps utilisé par l'utilisateur
                item2.SubItems.Add(Point.Text) 'ajoute le point relatif à la réponse de l'utilisateur
                item2.SubItems.Add(Reste.Text) 'ajoute le temps restant pour lequel l'exercice est rater
                item2.SubItems.Add(ResteOk.Text) 'ajoute le temps restant pour lequel l'exercice est réussi
                item2 = Nothing

            End If

            DateDuJour.Text = DateTime.Now 'remise à zéro date du jour'
            NomUtilisateur.Text = Identification.Login.Text 'identifiant de l'utilisateur'
            OperationFait.Text = "" 'remise à zéro opération'
            Reponse.Text = "" 'remise à zéro réponse de l'utilisateur'
            ReponseOk.Text = "" 'remise à zéro réponse attendue'
            EnonceFait.Text = "" 'remise à zéro Enoncé'
            ReponseEnonce.Text = "" 'remise à zéro de la réponse attendue'
            Observation.Text = "" 'remise à zéro de la réponse de la machine'
            Point.Text = "" 'remise à zéro des points acquis'
            Reste.Text = "" 'remise à zéro de la réponse restant à trouver'
            Nombre1.Text = ""
            Nombre2.Text = ""
            Dim aEcrire As StreamWriter = New StreamWriter(textfile1)
            For Each itema As ListViewItem In ListView1.Items
                aEcrire.WriteLine(itema.Text & "|" & itema.SubItems(1).Text & "|" & itema.SubItems(2).Text & "|" & itema.SubItems(3).Text & "|" & itema.SubItems(4).Text & "|" & itema.SubItems(5).Text & "|" & itema.SubItems(6).Text & "|" & itema.SubItems(7).Text & "|" & itema.SubItems(8).Text & "|" & itema.SubItems(9).Text & "|" & itema.SubItems(10).Text & "|" & itema.SubItems(11).Text & "|" & itema.SubItems(12).Text & "|" & itema.SubItems(13).Text & "|" & itema.SubItems(14).Text)
            Next
            aEcrire.Close() 'on ferme le fichier stream
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles AnglesA.TextChanged, AnglesB.TextChanged, AnglesC.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
