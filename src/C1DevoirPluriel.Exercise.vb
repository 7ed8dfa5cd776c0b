Imports System.IO
Imports System.Security.Cryptography ' Remarque : à placer en entête de votre programme
Imports System.Text
Partial Public Class C1DevoirPluriel
    Inherits System.Windows.Forms.Form


    '*********************************************************************************************************************
    '                                                                                                            Addition 
    '**********************************************************************************************************************


    Private Sub C1DevoirPluriel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'TITRE DE LA FENÊTRE
        Me.Text = My.Application.Info.AssemblyName
        'REMPLISSAGE DU LISTVIEW1.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt")
        NiveauFait.Items.Add("Le pluriel des noms et adjectifs")
        NiveauFait.Text = NiveauFait.Items.Item(0)
        ' INITIALISATION DE QUELQUES VISIBLE ET NON DE VISIBLE AU DEMARRAGE DE L'ADDITION
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        ' INITIALISATION DE LA DATE A CELLE DU JOUR
        DateDuJour.Text = DateTime.Now
        ' INITIALISATION DU NOM A CELUI DE L'UTILISATEUR AU DEMARRAGE
        NomUtilisateur.Text = My.Forms.Identification.Login.Text
        ' INITIALISATION EU NIVEAU, DE LA MATIERE ET DE LA LEÇON FAITE A CELLE DU DEPART
        MatiereFait.Text = ListView2.Items.Item(1).SubItems(0).Text ' l'application démarre par le choix 1 
        LessonFait.Text = ListView3.Items.Item(3).SubItems(1).Text    ' l'application démarre par le choix 1
        ' QUESTION DE DEPART
        QuestionPluriel = ListView5.Items.Item(i)
        Timer1.Start()
        ' AFFICHAGE DU CHRONO
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        'INITIALISATION DES NOMBRES PAR UTILISATION DES TOUCHES REPONSE ET OPERATION.
        Randomize()
        ' *******************************************
        '   Grand nombre avec 100 colonnes       
        ' *******************************************
        Dim N As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * N

        ' *******************************************
        '   CHOIX ALEATOIREMENT DU JEU FAIT   
        ' *******************************************
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionPluriel = ListView5.Items.Item(i)
        ' *************************************************
        '  AFFICHAGE DE L'ENONCE DE LA QUESTION FAIT
        ' *************************************************
        OperationFait.Text = QuestionPluriel.SubItems(0).Text & QuestionPluriel.SubItems(1).Text
        ' ***************************************************************
        '  AFFICHAGE DE LA REPONSE SUR ENONCE DE LA QUESTION FAIT
        ' ***************************************************************
        ' *************************************************
        '   LA REPONSE CORRECTE POSSIBLE 
        ' **************************************************
        Tampon1Ok.Text = QuestionPluriel.SubItems.Item(4).Text       ' la reponse

        '*** OUVERTURE DE CERTAINE FONCTION AU DEMARRAGE DE L'APPLICATION **********************************
        '******* AFFICHAGE A MASQUER 
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' *******  AFFICHAGE A MONTRER ****************************
        masquer.Visible = False
        Reponse.Enabled = True

        ' ************* AFFICHAGE A MASQUER APRES UNE REPONSE TROUVE OU RATER
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False


        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub


    ' REMPLISSAGE DE LA LISTVIEW 1
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' OPERATION A FAIRE AVANT DE FAIRE LE MOVEDOWN ET MOVEUP
        Dim tab As String() ' le tableau qui va recuperer les données du textfile
        Dim al As New ArrayList
        Dim bReturn As Boolean = False ' va retenir si le remplissage c'est passé correctement
        Dim lineContent As String
        Dim lis As ListViewItem ' liste de lignes
        Dim mySr As StreamReader
        Try
            lineContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            mySr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' initialiser les propiéter du listview
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    lineContent = mySr.ReadLine()
                    If lineContent IsNot Nothing Then
                        ' recuperer le text du fichier dans le tableau tabmatern
                        tab = lineContent.Split(CChar(sSeperator))

                        ' creer un nouveau ListViewItem , passer les données via le tableau 
                        lis = New ListViewItem(tab)
                        ' ajouter la ligne au listview
                        Me.ListView1.Items.Add(lis)

                    End If
                Loop Until lineContent Is Nothing
                ' fermer le fichier..
                mySr.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function


    ' REMPLISSAGE DE LA LISTVIEW 2
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' OPERATION A FAIRE AVANT DE FAIRE LE MOVEDOWN ET MOVEUP
        Dim tab As String() ' le tableau qui va recuperer les données du textfile
        Dim al As New ArrayList
        Dim bReturn As Boolean = False ' va retenir si le remplissage c'est passé correctement
        Dim lineContent As String
        Dim lis As ListViewItem ' liste de lignes
        Dim mySr As StreamReader
        Try
            lineContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            mySr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' initialiser les propiéter du listview
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do
                    lineContent = mySr.ReadLine()
                    If lineContent IsNot Nothing Then
                        ' recuperer le text du fichier dans le tableau tabmatern
                        tab = lineContent.Split(CChar(sSeperator))

                        ' creer un nouveau ListViewItem , passer les données via le tableau 
                        lis = New ListViewItem(tab)
                        ' ajouter la ligne au listview
                        Me.ListView2.Items.Add(lis)

                    End If
                Loop Until lineContent Is Nothing
                ' fermer le fichier..
                mySr.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function


    ' REMPLISSAGE DE LA LISTVIEW 3
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' OPERATION A FAIRE AVANT DE FAIRE LE MOVEDOWN ET MOVEUP
        Dim tab As String() ' le tableau qui va recuperer les données du textfile
        Dim al As New ArrayList
        Dim bReturn As Boolean = False ' va retenir si le remplissage c'est passé correctement
        Dim lineContent As String
        Dim lis As ListViewItem ' liste de lignes
        Dim mySr As StreamReader
        Try
            lineContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            mySr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' initialiser les propiéter du listview
                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                Do
                    lineContent = mySr.ReadLine()
                    If lineContent IsNot Nothing Then
                        ' recuperer le text du fichier dans le tableau tabmatern
                        tab = lineContent.Split(CChar(sSeperator))

                        ' creer un nouveau ListViewItem , passer les données via le tableau 
                        lis = New ListViewItem(tab)
                        ' ajouter la ligne au listview
                        Me.ListView3.Items.Add(lis)

                    End If
                Loop Until lineContent Is Nothing
                ' fermer le fichier..
                mySr.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function


    ' REMPLISSAGE DE LA LISTVIEW 4
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' OPERATION A FAIRE AVANT DE FAIRE LE MOVEDOWN ET MOVEUP
        Dim tab As String() ' le tableau qui va recuperer les données du textfile
        Dim al As New ArrayList
        Dim bReturn As Boolean = False ' va retenir si le remplissage c'est passé correctement
        Dim lineContent As String
        Dim lis As ListViewItem ' liste de lignes
        Dim mySr As StreamReader
        Try
            lineContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            mySr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' initialiser les propiéter du listview
                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                Do
                    lineContent = mySr.ReadLine()
                    If lineContent IsNot Nothing Then
                        ' recuperer le text du fichier dans le tableau tabmatern
                        tab = lineContent.Split(CChar(sSeperator))

                        ' creer un nouveau ListViewItem , passer les données via le tableau 
                        lis = New ListViewItem(tab)
                        ' ajouter la ligne au listview
                        Me.ListView4.Items.Add(lis)

                    End If
                Loop Until lineContent Is Nothing
                ' fermer le fichier..
                mySr.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function


    ' REMPLISSAGE DE LA LISTVIEW 5
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' OPERATION A FAIRE AVANT DE FAIRE LE MOVEDOWN ET MOVEUP
        Dim tab As String() ' le tableau qui va recuperer les données du textfile
        Dim al As New ArrayList
        Dim bReturn As Boolean = False ' va retenir si le remplissage c'est passé correctement
        Dim lineContent As String
        Dim lis As ListViewItem ' liste de lignes
        Dim mySr As StreamReader
        Try
            lineContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            mySr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' initialiser les propiéter du listview
                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                Do
                    lineContent = mySr.ReadLine()
                    If lineContent IsNot Nothing Then
                        ' recuperer le text du fichier dans le tableau tabmatern
                        tab = lineContent.Split(CChar(sSeperator))

                        ' creer un nouveau ListViewItem , passer les données via le tableau 
                        lis = New ListViewItem(tab)
                        ' ajouter la ligne au listview
                        Me.ListView5.Items.Add(lis)

                    End If
                Loop Until lineContent Is Nothing
                ' fermer le fichier..
                mySr.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ' **************************************************************************
    '   CONFIGURER CE QUI ARRIVE EN UN APPUI SUR LE BUTTTON REPONSE 
    ' **************************************************************************
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text

        '  AFFICHAGE DE L'ENONCE DE LA QUESTION FAIT
        ' *************************************************
        EnonceFait.Text = QuestionPluriel.SubItems(2).Text & QuestionPluriel.SubItems(1).Text & QuestionPluriel.SubItems(3).Text & Reponse.Text


        ' *************************************************************
        '  AFFICHAGE DE LA REPONSE SUR ENONCE DE LA QUESTION FAIT
        ' *************************************************************
        ReponseEnonce.Text = QuestionPluriel.SubItems(2).Text & QuestionPluriel.SubItems(1).Text & QuestionPluriel.SubItems(3).Text & ReponseOk.Text

        ' **************************************************************
        '   ENREGISTREMENT DES INDORMATIONS TRANSMISE DANS UN TEXTFILE
        ' ***************************************************************

        ' *******************************************************************
        '   APPROPRIATION DE LA REPONSE SAISIE ET CODER CELLE-CI
        ' *********************************************************************
        If Reponse.Text = Tampon1Ok.Text Then

            '*** OUVERTURE DE CERTAINE FONCTION ET FIN DE CHRONO 
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            '******* FERMETURE D'AFFICHAGE NON DESIRER 
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Nombre2.Visible = True

            'TERMINER ET AFFICHAGE DE CERTAINE FONCTION 
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

            '******* FERMETURE DE REPONSE POUR EMPECHER L'APPUI DU BUTTON UNE 
            '    DEUXIME FOIS AVEC LE MËME CALCUL AVANT LE TICK 
            Reponse.Enabled = False
            '******* FERMETURE DE CIRCONTANCE POUR EMPECHER L'APPUI DU BUTTON UNE 
            '    DEUXIME FOIS AVEC LE MËME CALCUL APRES LE TICK 
            BtnOperation.Enabled = True
            '******* FERMETURE DE CIRCONTANCE POUR EMPECHER LE CHANGEMENT DU NIVEAU FAIT
            NiveauFait.Enabled = True

            '*************************************  AFFICHAGE DE L'OBSERVATION ET DU POINT DANS LA GRILLE ********************

            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text



        End If
        If Not Reponse.Text = Tampon1Ok.Text Then

            '*** FERMATURE S'OUVERTURE 
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            '******* FERMETURE PROPREMENT DIT 
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

            ' TERMINER ET AFFICHAGE DE CERTAINE FONCTION 
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            '******* FERMETURE DE REPONSE POUR EMPECHER L'APPUI DU BUTTON UNE 
            '    DEUXIME FOIS AVEC LE MËME CALCUL AVANT LE TICK 
            BtnOperation.Enabled = True
            '******* FERMETURE DE CIRCONTANCE POUR EMPECHER LE CHANGEMENT DU NIVEAU FAIT
            NiveauFait.Enabled = False
            Reponse.Enabled = False


            '*************************************  AFFICHAGE DE L'OBSERVATION ET DU POINT DANS LA GRILLE ********************

            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text


        End If
        ' ajouter les infos à la fin
        If ListView1.Items.Count = 0 Then
            Dim lis As ListViewItem
            lis = ListView1.Items.Add(DateDuJour.Text)
            lis.SubItems.Add(NomUtilisateur.Text)
            lis.SubItems.Add(MatiereFait.Text)
            lis.SubItems.Add(LessonFait.Text)
            lis.SubItems.Add(NiveauFait.Text)
            lis.SubItems.Add(OperationFait.Text)
            '  ************************************
            '        REPONSE CODAGE 
            '  ************************************
            ' préparation de cryptage : 
            '    Clé de cryptage sur 64 bits = 8 octets
            '    DES = block cipher, nécessite un tableau de bytes 
            ' ********* REPONSE CRYPTAGE OK 
            ' *************************************************************************************************

            ' nécessite un tableau de bytes 
            Dim input As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim descrypt As New DESCryptoServiceProvider()

            ' cryptage des datas par Base64 qui utilise 4pour 3 !
            descrypt.Key = key
            descrypt.IV = key

            Dim transformation As ICryptoTransform = descrypt.CreateEncryptor()
            Dim result As Byte() = transformation.TransformFinalBlock(input, 0, input.Length)
            reponseCoder = Convert.ToBase64String(result)
            lis.SubItems.Add(reponseCoder)


            ' ********* REPONSE HORS LIGNE OK CODE
            ' *************************************************************************************************
            Dim input2 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim descrypt2 As New DESCryptoServiceProvider()
            descrypt2.Key = key2
            descrypt2.IV = key2
            ' cryptage des datas par Base64 qui utilise 4pour 3 !
            Dim transformation2 As ICryptoTransform = descrypt2.CreateEncryptor()
            Dim result2 As Byte() = transformation2.TransformFinalBlock(input2, 0, input2.Length)
            reponseOkCoder = Convert.ToBase64String(result2)
            lis.SubItems.Add(reponseOkCoder)
            lis.SubItems.Add(EnonceFait.Text)
            lis.SubItems.Add(ReponseEnonce.Text)
            lis.SubItems.Add(Observation.Text)
            lis.SubItems.Add(Temps.Text)
            lis.SubItems.Add(Point.Text)
            lis.SubItems.Add(Reste.Text)
            lis.SubItems.Add(ResteOk.Text)
            ' FIN DU REMPLISSAGE ET FERMATURE DE VALIDATEUR DE CETTE CLASSE LIGNE 
            lis = Nothing


        Else

            ' REMPLISSAGE DU LISTVIEW1 OK et  validé PRESENTEMENT CELUI SUIVANT 
            Dim lis2 As ListViewItem
            lis2 = ListView1.Items.Add(DateDuJour.Text)
            lis2.SubItems.Add(NomUtilisateur.Text)
            lis2.SubItems.Add(MatiereFait.Text)
            lis2.SubItems.Add(LessonFait.Text)
            lis2.SubItems.Add(NiveauFait.Text)
            lis2.SubItems.Add(OperationFait.Text)
            '  ************************************
            '        REPONSE CODAGE 
            '  ************************************
            ' préparation de cryptage : 
            '    Clé de cryptage sur 64 bits = 8 octets
            '    DES = block cipher, nécessite un tableau de bytes 
            ' ********* REPONSE CRYPTAGE OK 
            ' *************************************************************************************************
            ' nécessite un tableau de bytes 
            Dim input As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim descrypt As New DESCryptoServiceProvider()

            ' cryptage des datas par Base64 qui utilise 4pour 3 !
            descrypt.Key = key
            descrypt.IV = key

            Dim transformation As ICryptoTransform = descrypt.CreateEncryptor()
            Dim result As Byte() = transformation.TransformFinalBlock(input, 0, input.Length)
            reponseCoder = Convert.ToBase64String(result)
            lis2.SubItems.Add(reponseCoder)


            ' ********* REPONSE HORS LIGNE OK CODE
            ' *************************************************************************************************
            Dim input2 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim descrypt2 As New DESCryptoServiceProvider()
            descrypt2.Key = key2
            descrypt2.IV = key2
            ' cryptage des datas par Base64 qui utilise 4pour 3 !
            Dim transformation2 As ICryptoTransform = descrypt2.CreateEncryptor()
            Dim result2 As Byte() = transformation2.TransformFinalBlock(input2, 0, input2.Length)
            reponseOkCoder = Convert.ToBase64String(result2)
            lis2.SubItems.Add(reponseOkCoder)
            lis2.SubItems.Add(EnonceFait.Text)
            lis2.SubItems.Add(ReponseEnonce.Text)
            lis2.SubItems.Add(Observation.Text)
            lis2.SubItems.Add(Temps.Text)
            lis2.SubItems.Add(Point.Text)
            lis2.SubItems.Add(Reste.Text)
            lis2.SubItems.Add(ResteOk.Text)

            lis2 = Nothing ' fin d'utilisation 

        End If

        ' *********     L'AFFICHAGE      *********
        'Debut des outils de l'utilisateur ...

        DateDuJour.Text = DateTime.Now()
        NomUtilisateur.Text = My.Forms.Identification.Login.Text


        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' ***************************************************
        '   PRECAUTION PAR ACRAINTE DE MENSONGE 
        '   ECRITURE A LA SUITE DE L'APPUI SUR REPONSE
        ' ****************************************************

        '**************** FERMETURE ET TERMINER 

        Dim sw As StreamWriter = New StreamWriter(textfile1)
        For Each it As ListViewItem In Me.ListView1.Items
            sw.WriteLine(it.Text & "|" & it.SubItems(1).Text & "|" & it.SubItems(2).Text & "|" & it.SubItems(3).Text & "|" & it.SubItems(4).Text & "|" & it.SubItems(5).Text & "|" & it.SubItems(6).Text & "|" & it.SubItems(7).Text & "|" & it.SubItems(8).Text & "|" & it.SubItems(9).Text & "|" & it.SubItems(10).Text & "|" & it.SubItems(11).Text & "|" & it.SubItems(12).Text & "|" & it.SubItems(13).Text & "|" & it.SubItems(14).Text)
        Next
        sw.Close()

        ' ************************
        '   SORTIED DU BUTTON REPONSE A VISIBILIDE DE REPONSE CONDITION :

        BtnReponse.Enabled = False
    End Sub

    ' *************************************************
    '   CONFIGURER CE QUI ARRIVE EN UN APPUI SUR LE BUTTTON NOUVEAU CALCUL 
    ' *************************************************
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        '***** DEBUT DU CHRONO DE LA QUESTION ***************

        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        ' *************************************************
        '   NOUVELLE DEMARCHE DES NOMBRES  
        ' *************************************************
        ' *************   Grand nombre avec 100 colonnes       *****************
        ' *************************************************
        Randomize()
        Dim N As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * N
        ' *************************************************
        '   CHOIX ALEATOIREMENT DU JEU FAIT   
        ' *************************************************
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionPluriel = ListView5.Items.Item(i)
        ' *************************************************
        '  AFFICHAGE DE L'ENONCE DE LA QUESTION FAIT
        ' *************************************************
        OperationFait.Text = QuestionPluriel.SubItems(0).Text & QuestionPluriel.SubItems(1).Text
        ' ***************************************************************
        '  AFFICHAGE DE LA REPONSE SUR ENONCE DE LA QUESTION FAIT
        ' ***************************************************************
        ' *************************************************
        '   LA REPONSE CORRECTE POSSIBLE 
        ' **************************************************
        Tampon1Ok.Text = QuestionPluriel.SubItems.Item(4).Text       ' la reponse
        ' *********************************
        '*** OUVERTURE DE CERTAINE FONCTION AU DEMARRAGE DE L'APPLICATION ******************************
        '******* AFFICHAGE A MASQUER 
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' *******  AFFICHAGE A MONTRER ****************************
        masquer.Visible = False
        ' ********** UN BUTTON A MASQUER POUR EMPECHER L'APPUI DU MÊME CALCULON 
        BtnOperation.Enabled = False
        ' ************* AFFICHAGE A MASQUER AU DEMARRAGE DE L'APPLICATION 
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True


        ' *********************************************************
        '           SITUATION CLAIR APRES FIN DU CHRONO UN TICK 
        ' *********************************************************
        ' ************* AFFICHAGE A MASQUER APRES UNE REPONSE TROUVE OU RATER
        NiveauFait.Enabled = False
        ' *******  AFFICHAGE A MONTRER ****************************
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    ' *******************************************
    '   CHRONO   
    ' *******************************************
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '***** POSITION POUR LECTURE CHRONO DEMARRER ***************
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' **********   FERMETURE DU TEMPS A ZERO 
            ' ***************
            Timer1.Stop()
            ' *********************************************************
            '           RAPIDE VE DE CE QUI DOIT SE PRODUIRE 
            ' *********************************************************
            ' ************   AFFICHAGE REPONSE OK DANS LE LISTVIEW2 ET  TXT RETOUR OK METTRE AUSSI 
            ReponseOk.Text = Tampon1Ok.Text
            ' ***** AFFICHAGE AUSSI DANS LA GRILLE DES DONNEES 
            ' *************************************************
            '  AFFICHAGE DE L'ENONCE DE LA QUESTION FAIT
            ' *************************************************
            EnonceFait.Text = QuestionPluriel.SubItems(2).Text & QuestionPluriel.SubItems(1).Text & QuestionPluriel.SubItems(3).Text & Reponse.Text
            ' *************************************************************
            '  AFFICHAGE DE LA REPONSE SUR ENONCE DE LA QUESTION FAIT
            ' *************************************************************
            ReponseEnonce.Text = QuestionPluriel.SubItems(2).Text & QuestionPluriel.SubItems(1).Text & QuestionPluriel.SubItems(3).Text & ReponseOk.Text
            ' ***************************
            '*** OUVERTURE DE CERTAINE FONCTION ********************
            '******* AFFICHAGE A MASQUER 
            ImageRater.Visible = True
            TempsFini.Visible = True
            '******* MASQUER CE QUI NE LE SONT PAS DU PREMIER CAS 
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            '******* FERMETURE DE CIRCONTANCE POUR EMPECHER LE CHANGEMENT QUOI QU'IL ARRIVE 
            NiveauFait.Enabled = False

            ' *************************************
            '   INSTALLER DES COLONNES A INSTALLER 
            ' *************************************

            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text ' l'appli demarre par reponse 1 
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            ' Faire une mise à jour auto du listview 1 et de l'écriture du txt 1 
            ' *********************************************
            '  REMPLISSAGE DES DATAS
            ' **************************************************************
            '   ENREGISTREMENT DES INDORMATIONS TRANSMISE DANS UN TEXTFILE
            ' ***************************************************************
            ' *******************************************************************
            '   APPROPRIATION DE LA REPONSE SAISIE ET CODER CELLE-CI
            ' *********************************************************************

            ' ajouter les infos à la fin
            If ListView1.Items.Count = 0 Then
                Dim lis As ListViewItem
                lis = ListView1.Items.Add(DateDuJour.Text)
                lis.SubItems.Add(NomUtilisateur.Text)
                lis.SubItems.Add(MatiereFait.Text)
                lis.SubItems.Add(LessonFait.Text)
                lis.SubItems.Add(NiveauFait.Text)
                lis.SubItems.Add(OperationFait.Text)
                '  ************************************
                '        REPONSE CODAGE 
                '  ************************************
                ' préparation de cryptage : 
                '    Clé de cryptage sur 64 bits = 8 octets
                '    DES = block cipher, nécessite un tableau de bytes 
                ' ********* REPONSE CRYPTAGE OK 
                ' *************************************************************************************************

                ' nécessite un tableau de bytes 
                Dim input As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim descrypt As New DESCryptoServiceProvider()

                ' cryptage des datas par Base64 qui utilise 4pour 3 !
                descrypt.Key = key
                descrypt.IV = key

                Dim transformation As ICryptoTransform = descrypt.CreateEncryptor()
                Dim result As Byte() = transformation.TransformFinalBlock(input, 0, input.Length)
                reponseCoder = Convert.ToBase64String(result)
                lis.SubItems.Add(reponseCoder)


                ' ********* REPONSE HORS LIGNE OK CODE
                ' *************************************************************************************************
                Dim input2 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim descrypt2 As New DESCryptoServiceProvider()
                descrypt2.Key = key2
                descrypt2.IV = key2
                ' cryptage des datas par Base64 qui utilise 4pour 3 !
                Dim transformation2 As ICryptoTransform = descrypt2.CreateEncryptor()
                Dim result2 As Byte() = transformation2.TransformFinalBlock(input2, 0, input2.Length)
                reponseOkCoder = Convert.ToBase64String(result2)
                lis.SubItems.Add(reponseOkCoder)
                lis.SubItems.Add(EnonceFait.Text)
                lis.SubItems.Add(ReponseEnonce.Text)
                lis.SubItems.Add(Observation.Text)
                lis.SubItems.Add(Temps.Text)
                lis.SubItems.Add(Point.Text)
                lis.SubItems.Add(Reste.Text)
                lis.SubItems.Add(ResteOk.Text)
                ' FIN DU REMPLISSAGE ET FERMATURE DE VALIDATEUR DE CETTE CLASSE LIGNE 
                lis = Nothing


            Else

                ' REMPLISSAGE DU LISTVIEW1 OK et  validé PRESENTEMENT CELUI SUIVANT 
                Dim lis2 As ListViewItem
                lis2 = ListView1.Items.Add(DateDuJour.Text)
                lis2.SubItems.Add(NomUtilisateur.Text)
                lis2.SubItems.Add(MatiereFait.Text)
                lis2.SubItems.Add(LessonFait.Text)
                lis2.SubItems.Add(NiveauFait.Text)
                lis2.SubItems.Add(OperationFait.Text)
                '  ************************************
                '        REPONSE CODAGE 
                '  ************************************
                ' préparation de cryptage : 
                '    Clé de cryptage sur 64 bits = 8 octets
                '    DES = block cipher, nécessite un tableau de bytes 
                ' ********* REPONSE CRYPTAGE OK 
                ' *************************************************************************************************
                ' nécessite un tableau de bytes 
                Dim input As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim descrypt As New DESCryptoServiceProvider()

                ' cryptage des datas par Base64 qui utilise 4pour 3 !
                descrypt.Key = key
                descrypt.IV = key

                Dim transformation As ICryptoTransform = descrypt.CreateEncryptor()
                Dim result As Byte() = transformation.TransformFinalBlock(input, 0, input.Length)
                reponseCoder = Convert.ToBase64String(result)
                lis2.SubItems.Add(reponseCoder)


                ' ********* REPONSE HORS LIGNE OK CODE
                ' *************************************************************************************************
                Dim input2 As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim descrypt2 As New DESCryptoServiceProvider()
                descrypt2.Key = key2
                descrypt2.IV = key2
                ' cryptage des datas par Base64 qui utilise 4pour 3 !
                Dim transformation2 As ICryptoTransform = descrypt2.CreateEncryptor()
                Dim result2 As Byte() = transformation2.TransformFinalBlock(input2, 0, input2.Length)
                reponseOkCoder = Convert.ToBase64String(result2)
                lis2.SubItems.Add(reponseOkCoder)
                lis2.SubItems.Add(EnonceFait.Text)
                lis2.SubItems.Add(ReponseEnonce.Text)
                lis2.SubItems.Add(Observation.Text)
                lis2.SubItems.Add(Temps.Text)
                lis2.SubItems.Add(Point.Text)
                lis2.SubItems.Add(Reste.Text)
                lis2.SubItems.Add(ResteOk.Text)

                lis2 = Nothing ' fin d'utilisation 

            End If


            ' *********     L'AFFICHAGE      *********
            'Debut des outils de l'utilisateur ...

            DateDuJour.Text = DateTime.Now()
            NomUtilisateur.Text = My.Forms.Identification.Login.Text


            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' ***************************************************
            '   PRECAUTION PAR ACRAINTE DE MENSONGE 
            '   ECRITURE A LA SUITE DE L'APPUI SUR REPONSE
            ' ****************************************************

            '**************** FERMETURE ET TERMINER 

            Dim sw As StreamWriter = New StreamWriter(textfile1)
            For Each it As ListViewItem In Me.ListView1.Items
                sw.WriteLine(it.Text & "|" & it.SubItems(1).Text & "|" & it.SubItems(2).Text & "|" & it.SubItems(3).Text & "|" & it.SubItems(4).Text & "|" & it.SubItems(5).Text & "|" & it.SubItems(6).Text & "|" & it.SubItems(7).Text & "|" & it.SubItems(8).Text & "|" & it.SubItems(9).Text & "|" & it.SubItems(10).Text & "|" & it.SubItems(11).Text & "|" & it.SubItems(12).Text & "|" & it.SubItems(13).Text & "|" & it.SubItems(14).Text)
            Next
            sw.Close()

            ' ************************
            '   SORTIED DU BUTTON REPONSE A VISIBILIDE DE REPONSE CONDITION :

            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If


    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
