Imports System.IO                               'Directive à indiquer a la suite de options dans le menu projet
Imports System.Security.Cryptography            'Directive à indiquer a la suite de options dans le menu projet
Imports System.Text                             'Directive à indiquer a la suite de options dans le menu projet

Partial Public Class PrimaireDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1

        If Chrono.Text = 0 Then
            Timer1.Stop()

            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text                                        'Reponse ok dans la colone mamouth
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text                                        'Reponse ok dans la colone mamouth
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text                                        'Reponse ok dans la colone mamouth
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            End If

            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text                                        'Reponse ok dans la colone mamouth
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            End If

            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text                                        'Reponse ok dans la colone mamouth
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            End If

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            'Le code qui va suivre permet d'evaluer l'enregistrement de la reponse a enregistrer
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)                  '< c'est la question faite par le professeur
                    .SubItems.Add(NiveauFait.Text)                  'Le niveau

                    .SubItems.Add(OperationFait.Text)               'L'operation a effectuer, un texte caché

                    '----------------Debut De La Fonction Encrypter la Reponse-----------------------
                    'Encodage de la reponse eleve

                    Dim StrTexteEncodage As String = Reponse.Text
                    Dim mybyte() As Byte = System.Text.Encoding.UTF8.GetBytes(StrTexteEncodage)
                    Dim myCleEncodage() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
                    des.Key = myCleEncodage
                    des.IV = myCleEncodage
                    Dim tsfrm1 As ICryptoTransform
                    Dim tBytes() As Byte
                    tsfrm1 = des.CreateEncryptor
                    tBytes = tsfrm1.TransformFinalBlock(mybyte, 0, mybyte.Length)

                    reponseCoder = Convert.ToBase64String(tBytes)
                    .SubItems.Add(reponseCoder)

                    '---------------- Fin De La Fonction Encrypter la la Reponse -----------------------

                    '----------------Debut De La Fonction Encrypter la Reponse Ok -----------------------
                    'Encodage de la reponse ok
                    Dim StrTexteOkEncodage As String = ReponseOk.Text
                    Dim mybyteOk() As Byte = System.Text.Encoding.UTF8.GetBytes(StrTexteOkEncodage)
                    Dim myCleOkEncodage() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider
                    desOk.Key = myCleOkEncodage
                    desOk.IV = myCleOkEncodage
                    Dim tsfrm1Ok As ICryptoTransform
                    Dim tBytesOk() As Byte
                    tsfrm1Ok = desOk.CreateEncryptor
                    tBytesOk = tsfrm1Ok.TransformFinalBlock(mybyteOk, 0, mybyteOk.Length)

                    reponseOkCoder = Convert.ToBase64String(tBytesOk)
                    .SubItems.Add(reponseOkCoder)

                    '----------------Fin De La Fonction Encrypter la la Reponse Ok -----------------------

                    .SubItems.Add(EnonceFait.Text)                  'Espace qui pent etre utile si le mode lecture correction est disponible
                    .SubItems.Add(ReponseEnonce.Text)               'Espace qui pent etre utile si le mode lecture correction est disponible

                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)

                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)

                End With
            Else
                With ListView1.Items.Add(DateDuJour.Text)         'Lorsque une entré existe deja
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)                  '< c'est la question faite par le professeur
                    .SubItems.Add(NiveauFait.Text)                  'Le niveau

                    .SubItems.Add(OperationFait.Text)               'L'operation a effectuer, un texte caché

                    '----------------Debut De La Fonction Encrypter la Reponse-----------------------
                    'Encodage de la reponse eleve

                    Dim StrTexteEncodage As String = Reponse.Text
                    Dim mybyte() As Byte = System.Text.Encoding.UTF8.GetBytes(StrTexteEncodage)
                    Dim myCleEncodage() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
                    des.Key = myCleEncodage
                    des.IV = myCleEncodage
                    Dim tsfrm1 As ICryptoTransform
                    Dim tBytes() As Byte
                    tsfrm1 = des.CreateEncryptor
                    tBytes = tsfrm1.TransformFinalBlock(mybyte, 0, mybyte.Length)

                    reponseCoder = Convert.ToBase64String(tBytes)
                    .SubItems.Add(reponseCoder)

                    '---------------- Fin De La Fonction Encrypter la la Reponse -----------------------
                    '----------------Debut De La Fonction Encrypter la Reponse Ok -----------------------
                    'Encodage de la reponse ok
                    Dim StrTexteOkEncodage As String = ReponseOk.Text
                    Dim mybyteOk() As Byte = System.Text.Encoding.UTF8.GetBytes(StrTexteOkEncodage)
                    Dim myCleOkEncodage() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider
                    desOk.Key = myCleOkEncodage
                    desOk.IV = myCleOkEncodage
                    Dim tsfrm1Ok As ICryptoTransform
                    Dim tBytesOk() As Byte
                    tsfrm1Ok = desOk.CreateEncryptor
                    tBytesOk = tsfrm1Ok.TransformFinalBlock(mybyteOk, 0, mybyteOk.Length)

                    reponseOkCoder = Convert.ToBase64String(tBytesOk)
                    .SubItems.Add(reponseOkCoder)

                    '----------------Fin De La Fonction Encrypter la la Reponse Ok -----------------------

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)

                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)

                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)

                End With
            End If

            DateDuJour.Text = System.DateTime.Now                             'Date du jour

            NomUtilisateur.Text = Identification.Login.Text                  'Nom de l'utilisateur

            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""                        'Le nombre 1
            Nombre2.Text = ""                        'Le nombre 2

            Dim tw As StreamWriter = New StreamWriter(textfile1)

            For Each lv As ListViewItem In ListView1.Items
                tw.WriteLine(lv.Text & "|" & lv.SubItems(1).Text & "|" & lv.SubItems(2).Text & "|" & lv.SubItems(3).Text & "|" & lv.SubItems(4).Text & "|" & lv.SubItems(5).Text & "|" & lv.SubItems(6).Text & "|" & lv.SubItems(7).Text & "|" & lv.SubItems(8).Text & "|" & lv.SubItems(9).Text & "|" & lv.SubItems(10).Text & "|" & lv.SubItems(11).Text & "|" & lv.SubItems(12).Text & "|" & lv.SubItems(13).Text & "|" & lv.SubItems(14).Text)
            Next
            tw.Close()

            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged     'Lors de l'entré de la reponse eleve
        BtnReponse.Enabled = True
    End Sub

End Class
