Option Explicit On

Imports System
Imports System.IO
Imports System.Text

Partial Public Class C1DevoirNbreRelatif
    Inherits System.Windows.Forms.Form

    Dim item4 As ListViewItem

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ''diminue le compteur chaque seconde
        Chrono.Text -= 1
        ''quand le compteur arrive a 0
        If Chrono.Text = 0 Then
            ''on arrete le compteur
            Timer1.Stop()
            ''affiche les reponses dans le exo
            ReponseOk.Text = Tampon1Ok.Text

            ''si l exo est +
            If Ordre.Text = 0 Then
                ''affiche le contenu de l'exo
                EnonceFait.Text = "(" & Nombre1.Text & ")  +  (" & Nombre2.Text & ") = " & Reponse.Text
                ReponseEnonce.Text = "(" & Nombre1.Text & ")  +  (" & Nombre2.Text & ") = " & ReponseOk.Text
            End If
            ''si l exo est -
            If Ordre.Text = 1 Then
                ''affiche le contenu de l'exo
                EnonceFait.Text = "(" & Nombre1.Text & ")  -  (" & Nombre2.Text & ") = " & Reponse.Text
                ReponseEnonce.Text = "(" & Nombre1.Text & ")  -  (" & Nombre2.Text & ") = " & ReponseOk.Text
            End If
            ''si l exo est X
            If Ordre.Text = 2 Then
                ''affiche le contenu de l'exo
                EnonceFait.Text = "(" & Nombre1.Text & ")  x  (" & Nombre2.Text & ") = " & Reponse.Text
                ReponseEnonce.Text = "(" & Nombre1.Text & ")  x  (" & Nombre2.Text & ") = " & ReponseOk.Text

            End If
            ''si l exo est :
            If Ordre.Text = 3 Then
                ''affiche le contenu de l'exo
                EnonceFait.Text = "(" & Nombre1.Text & ")  :  (" & Nombre2.Text & ") = " & Reponse.Text
                ReponseEnonce.Text = "(" & Nombre1.Text & ")  :  (" & Nombre2.Text & ") = " & ReponseOk.Text
            End If

            ''affichage du resultat rater
            ImageRater.Visible = True
            TempsFini.Visible = True
            ''affichage du resultat trouver
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            ''accepte les maths 
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ''declaration de la cellule remplir a partir d icitte 
            item4 = ListView4.Items.Item(i)

            ''enregistrement de l'observation denrégistrer
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            ''enregistrement du points denrégistrer
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ''enregistrement du temps premier exo 600 moins temps fait
            Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))
            '' si listview1 ne contient rien
            If ListView1.Items.Count = 0 Then
                ''enregistrement sur ligne 1 cellule 1 a la fin
                With ListView1.Items.Add(DateDuJour.Text)
                    ''enregistrement sur la ligne 1 des colonnes suivantes de ce qu'il ya les textbox et les combobox
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ''debute le codage
                    Dim bytescodage As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim clecodage As Byte() = Encoding.UTF8.GetBytes("abcde123")

                    Dim DESCoder As New Security.Cryptography.DESCryptoServiceProvider()

                    DESCoder.Key = clecodage
                    DESCoder.IV = clecodage

                    Dim enCoder As Security.Cryptography.ICryptoTransform
                    enCoder = DESCoder.CreateEncryptor()

                    Dim stringCoder As Byte() = enCoder.TransformFinalBlock(bytescodage, 0, bytescodage.Length)
                    reponseCoder = Convert.ToBase64String(stringCoder)
                    '' fin du codage
                    ''enregistrement de la reponse de l'eleve
                    .SubItems.Add(reponseCoder)

                    ''debute le codage
                    Dim bytescodageCorrection As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim cleCodageCorrection As Byte() = Encoding.UTF8.GetBytes("abcde123")

                    Dim DESCoderCorrection As New Security.Cryptography.DESCryptoServiceProvider()

                    DESCoderCorrection.Key = cleCodageCorrection
                    DESCoderCorrection.IV = cleCodageCorrection

                    Dim enCoderCorrection As Security.Cryptography.ICryptoTransform
                    enCoderCorrection = DESCoderCorrection.CreateEncryptor()

                    Dim stringCoderCorrection As Byte() = enCoderCorrection.TransformFinalBlock(bytescodageCorrection, 0, bytescodageCorrection.Length)
                    reponseOkCoder = Convert.ToBase64String(stringCoderCorrection)
                    '' fin du codage

                    ''enregistrement de la correction
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)

                End With

            Else

                ''enregistrement sur ligne 1 cellule 1 de la 1 ligne non fini a la fin
                With ListView1.Items.Add(DateDuJour.Text)
                    ''enregistrement sur la ligne 1 des colonnes suivantes de ce qu'il ya les textbox et les combobox
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ''debute le codage
                    Dim bytescodage As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim clecodage As Byte() = Encoding.UTF8.GetBytes("abcde123")

                    Dim DESCoder As New Security.Cryptography.DESCryptoServiceProvider()

                    DESCoder.Key = clecodage
                    DESCoder.IV = clecodage

                    Dim enCoder As Security.Cryptography.ICryptoTransform
                    enCoder = DESCoder.CreateEncryptor()

                    Dim stringCoder As Byte() = enCoder.TransformFinalBlock(bytescodage, 0, bytescodage.Length)
                    reponseCoder = Convert.ToBase64String(stringCoder)
                    '' fin du codage
                    ''enregistrement de la reponse de l'eleve
                    .SubItems.Add(reponseCoder)

                    ''debute le codage
                    Dim bytescodageCorrection As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim cleCodageCorrection As Byte() = Encoding.UTF8.GetBytes("abcde123")

                    Dim DESCoderCorrection As New Security.Cryptography.DESCryptoServiceProvider()

                    DESCoderCorrection.Key = cleCodageCorrection
                    DESCoderCorrection.IV = cleCodageCorrection

                    Dim enCoderCorrection As Security.Cryptography.ICryptoTransform
                    enCoderCorrection = DESCoderCorrection.CreateEncryptor()

                    Dim stringCoderCorrection As Byte() = enCoderCorrection.TransformFinalBlock(bytescodageCorrection, 0, bytescodageCorrection.Length)
                    reponseOkCoder = Convert.ToBase64String(stringCoderCorrection)
                    '' fin du codage

                    ''enregistrement de la correction
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)

                End With
            End If

            ''mise a jour de datedujour car pas de rafraichissement automatique
            DateDuJour.Text = CStr(System.DateTime.Now)
            ''pour mise a jours
            NomUtilisateur.Text = Identification.Login.Text
            ''mise a zero du contenue de l'exo
            OperationFait.Text = ""
            ''mise a 0 de la casecours pour compte des mots
            Reponse.Text = ""
            ReponseOk.Text = ""
            ''effacement du texte de l'exo et des resultats afin de le remplir a nouveux avec l'exo suivant
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""

            Reste.Text = ""

            Nombre1.Text = ""
            Nombre2.Text = ""
            ' activation du stream pour le fichier
            Dim file1 As System.IO.StreamWriter

            ''stream sur le fichier
            file1 = New System.IO.StreamWriter(textfile1)
            ''on recopie le listview sur le txt pour ne pas perdre les information meme après la fermeture du logiciel
            For Each item As ListViewItem In ListView1.Items
                file1.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            file1.Close()

            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If


    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TamponOk.TextChanged, Nombre3.TextChanged, Ordre.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
