Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.Media

Partial Public Class PrimaireEnglishDevoirPastParticiple
    Inherits System.Windows.Forms.Form

    Dim i As Integer
    Dim reponseCoder, reponseOkCoder As String


    Private Sub PrimaireEnglishDevoirPastParticiple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        '============================================================================================================================    
        '===================TABLEAU DE TOUTES LES QUESTIONS POSEES====================
        '============================================================================================================================

        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")

        '============================================================================================================================    
        '===================TABLEAU DES MATIERES====================
        '============================================================================================================================


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")

        '============================================================================================================================    
        '===================TABLEAU DES LECONS DE CHAQUE MATIERE====================
        '============================================================================================================================

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")


        '============================================================================================================================
        '===================TABLEAU DES RESULTATS EN FONCTION DU LECON ET DE LA MATIERE====================
        '============================================================================================================================

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")



        '============================================================================================================================
        '===================TABLEAU DES QUESTIONS DE SELECTION OU SAISIR====================
        '============================================================================================================================
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPastParticiple.txt")

        '============================================================================================================================
        '===================VECTEUR COMBOBOX====================
        '============================================================================================================================



        NiveauFait.Items.Add("Past Participle")

        NiveauFait.Text = NiveauFait.Items.Item(0)

        '============================================================================================================================
        '===================MASQUER OBJET====================
        '============================================================================================================================        

        ImageRater.Visible() = False
        ImageTrouver.Visible() = False
        TexteRater.Visible() = False
        TexteTrouver.Visible() = False
        Chrono.Visible() = False
        TempsFini.Visible() = False
        masquer.Visible = True


        '============================================================================================================================
        '==================='DESACTIVER BOUTTON OU TEXTBOX====================
        '============================================================================================================================
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        '============================================================================================================================
        '==================='REMPLIR AUTOMATIQUEMENT LES LABELS====================
        '============================================================================================================================

        DateDuJour.Text = Date.Now

        NomUtilisateur.Text = Identification.Login.Text
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(5).SubItems(2).Text


        '============================================================================================================================
        '===================COMMANDER LA QUESTION RANDOMEMENT====================
        '============================================================================================================================

        EnglishQuestionDevoirPastParticiple = ListView5.Items(i)

        '============================================================================================================================
        '==================='ACTIVER LE CHRONO====================
        '============================================================================================================================
        Timer1.Start()

        '============================================================================================================================
        '==================='LE CHRONO PREND SA VALEUR DU TABLEAU AU TEMPS REELLEMENT====================
        '============================================================================================================================


        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        '============================================================================================================================
        '===================GENERER AUTOMATIQUEMENT UN NOMBRE ET AFFICHER LES QUESTIONS====================
        '============================================================================================================================
        Dim nbr1 As Integer
        Randomize()
        nbr1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * nbr1

        i = ListView5.Items.Count()
        i = Int((i * (Rnd() + 0)))

        EnglishQuestionDevoirPastParticiple = ListView5.Items(i)

        OperationFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(0).Text + EnglishQuestionDevoirPastParticiple.SubItems(1).Text

        Tampon1Ok.Text = EnglishQuestionDevoirPastParticiple.SubItems(3).Text


        '============================================================================================================================
        '===================MASQUER OBJET====================
        '============================================================================================================================        

        ImageRater.Visible() = False
        ImageTrouver.Visible() = False
        TexteRater.Visible() = False
        TexteTrouver.Visible() = False
        TempsFini.Visible() = False
        masquer.Visible = False

        '============================================================================================================================
        '==================='ACTIVER BOUTTON OU TEXTBOX====================
        '============================================================================================================================

        Reponse.Enabled = True


        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible() = True

        NiveauFait.Enabled = False
        Reste.Visible() = False

        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    '======================================b1 a b3======================================
    ' Fonction de remplissage  ListView1
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim alContents As New ArrayList
        Dim blnRet As Boolean = False

        Dim objItem As ListViewItem
        Dim reader As StreamReader
        Dim line As String

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"
            reader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    line = reader.ReadLine

                    If Not line Is Nothing Then
                        aSplit = line.Split(CChar(sSeperator))
                        objItem = New ListViewItem(aSplit)
                        ListView1.Items.Add(objItem)
                    End If

                Loop Until line Is Nothing

                reader.Close()
            End If

            blnRet = True
        Catch ex As Exception

        End Try

        Return blnRet
    End Function


    '======================================b1 a b3======================================
    ' Fonction de remplissage de ListView2
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim alContents As New ArrayList
        Dim blnRet As Boolean = False

        Dim objItem As ListViewItem
        Dim reader As StreamReader
        Dim line As String

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            reader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    line = reader.ReadLine

                    If Not line Is Nothing Then
                        aSplit = line.Split(CChar(sSeperator))
                        objItem = New ListViewItem(aSplit)
                        ListView2.Items.Add(objItem)
                    End If

                Loop Until line Is Nothing

                reader.Close()
            End If

            blnRet = True
        Catch ex As Exception

        End Try

        Return blnRet
    End Function

    '======================================b1 a b3======================================
    ' Fonction de remplissage de ListView3
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim alContents As New ArrayList
        Dim blnRet As Boolean = False

        Dim objItem As ListViewItem
        Dim reader As StreamReader
        Dim line As String

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            reader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    line = reader.ReadLine

                    If Not line Is Nothing Then
                        aSplit = line.Split(CChar(sSeperator))
                        objItem = New ListViewItem(aSplit)
                        ListView3.Items.Add(objItem)
                    End If

                Loop Until line Is Nothing

                reader.Close()
            End If

            blnRet = True
        Catch ex As Exception

        End Try

        Return blnRet
    End Function

    '======================================b7======================================
    ' Fonction de remplissage  ListView4
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim alContents As New ArrayList
        Dim blnRet As Boolean = False

        Dim objItem As ListViewItem
        Dim reader As StreamReader
        Dim line As String

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            reader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    line = reader.ReadLine

                    If Not line Is Nothing Then
                        aSplit = line.Split(CChar(sSeperator))
                        objItem = New ListViewItem(aSplit)
                        ListView4.Items.Add(objItem)
                    End If

                Loop Until line Is Nothing

                reader.Close()
            End If

            blnRet = True
        Catch ex As Exception

        End Try

        Return blnRet
    End Function

    '======================================QuestionSelectionOuSaisir.txt======================================
    ' Fonction de remplissage  ListView5
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim alContents As New ArrayList
        Dim blnRet As Boolean = False

        Dim objItem As ListViewItem
        Dim reader As StreamReader
        Dim line As String

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            reader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    line = reader.ReadLine

                    If Not line Is Nothing Then
                        aSplit = line.Split(CChar(sSeperator))
                        objItem = New ListViewItem(aSplit)
                        ListView5.Items.Add(objItem)
                    End If

                Loop Until line Is Nothing

                reader.Close()
            End If

            blnRet = True
        Catch ex As Exception

        End Try

        Return blnRet
    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text + EnglishQuestionDevoirPastParticiple.SubItems(2).Text + Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text + EnglishQuestionDevoirPastParticiple.SubItems(2).Text + ReponseOk.Text

        If Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageTrouver.Visible() = True
            TexteTrouver.Visible() = True
            ImageRater.Visible() = False
            TexteRater.Visible() = False
            TempsFini.Visible() = False
            Reponse.Enabled = False

            Reponse2.Enabled = False

            Nombre2.Visible = True

            ImageTrouver.Visible() = True
            TexteTrouver.Visible() = True
            ImageRater.Visible() = False
            TexteRater.Visible() = False
            TempsFini.Visible() = False
            Reponse.Enabled = False


            BtnOperation.Enabled = True

            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


        End If

        If Reponse.Text <> Tampon1Ok.Text Then

            Timer1.Stop()
            ImageRater.Visible() = True
            TexteRater.Visible() = True
            ImageTrouver.Visible() = False
            TexteTrouver.Visible() = False
            TempsFini.Visible() = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            ImageTrouver.Visible() = False
            TexteTrouver.Visible() = False
            TempsFini.Visible() = False
            BtnOperation.Enabled = True
            Reponse.Enabled = False

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        If ListView1.Items.Count = 0 Then


            Dim Item1 As ListViewItem

            Item1 = ListView1.Items.Add(DateDuJour.Text)
            Item1.SubItems.Add(NomUtilisateur.Text)
            Item1.SubItems.Add(MatiereFait.Text)
            Item1.SubItems.Add(LessonFait.Text)
            Item1.SubItems.Add(NiveauFait.Text)
            Item1.SubItems.Add(OperationFait.Text)

            Dim reponse1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim test3 As String = "abcde123"
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(test3)

            Dim Des As New System.Security.Cryptography.DESCryptoServiceProvider
            Des.Key = key
            Des.IV = key
            Dim encryptor As ICryptoTransform = Des.CreateEncryptor()
            Dim encrypted As Byte() = encryptor.TransformFinalBlock(reponse1, 0, reponse1.Length)

            reponseCoder = Convert.ToBase64String(encrypted)

            Item1.SubItems.Add(reponseCoder)

            Dim reponse2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim test2 As String = "abcde123"
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes(test2)

            Dim Des2 As New System.Security.Cryptography.DESCryptoServiceProvider
            Des2.Key = key2
            Des2.IV = key2
            Dim encryptor2 As ICryptoTransform = Des2.CreateEncryptor()
            Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(reponse2, 0, reponse2.Length)

            reponseOkCoder = Convert.ToBase64String(encrypted2)

            Item1.SubItems.Add(reponseOkCoder)

            Item1.SubItems.Add(EnonceFait.Text)
            Item1.SubItems.Add(ReponseEnonce.Text)
            Item1.SubItems.Add(Observation.Text)
            Item1.SubItems.Add(Temps.Text)
            Item1.SubItems.Add(Point.Text)
            Item1.SubItems.Add(Reste.Text)
            Item1.SubItems.Add(ResteOk.Text)


            Item1 = Nothing

        Else

            Dim Item1 As ListViewItem

            Item1 = ListView1.Items.Add(DateDuJour.Text)
            Item1.SubItems.Add(NomUtilisateur.Text)
            Item1.SubItems.Add(MatiereFait.Text)
            Item1.SubItems.Add(LessonFait.Text)
            Item1.SubItems.Add(NiveauFait.Text)
            Item1.SubItems.Add(OperationFait.Text)


            Dim reponse1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim test0 As String = "abcde123"
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(test0)

            Dim Des As New System.Security.Cryptography.DESCryptoServiceProvider
            Des.Key = key
            Des.IV = key
            Dim encryptor As ICryptoTransform = Des.CreateEncryptor()
            Dim encrypted As Byte() = encryptor.TransformFinalBlock(reponse1, 0, reponse1.Length)

            reponseCoder = Convert.ToBase64String(encrypted)

            Item1.SubItems.Add(reponseCoder)

            Dim reponse2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim test2 As String = "abcde123"
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes(test2)

            Dim Des2 As New System.Security.Cryptography.DESCryptoServiceProvider
            Des2.Key = key2
            Des2.IV = key2
            Dim encryptor2 As ICryptoTransform = Des2.CreateEncryptor()
            Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(reponse2, 0, reponse2.Length)

            reponseOkCoder = Convert.ToBase64String(encrypted2)
            Item1.SubItems.Add(reponseOkCoder)

            Item1.SubItems.Add(EnonceFait.Text)
            Item1.SubItems.Add(ReponseEnonce.Text)
            Item1.SubItems.Add(Observation.Text)
            Item1.SubItems.Add(Temps.Text)
            Item1.SubItems.Add(Point.Text)
            Item1.SubItems.Add(Reste.Text)
            Item1.SubItems.Add(ResteOk.Text)
            Item1 = Nothing

        End If

        DateDuJour.Text = Date.Now

        NomUtilisateur.Text = Identification.Login.Text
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

        Dim writer As New System.IO.StreamWriter(textfile1)

        For Each lvi As ListViewItem In Me.ListView1.Items
            writer.WriteLine(lvi.Text & "|" & _
                             lvi.SubItems(1).Text & "|" & _
                             lvi.SubItems(2).Text & "|" & _
                             lvi.SubItems(3).Text & "|" & _
                             lvi.SubItems(4).Text & "|" & _
                             lvi.SubItems(5).Text & "|" & _
                             lvi.SubItems(6).Text & "|" & _
                             lvi.SubItems(7).Text & "|" & _
                             lvi.SubItems(8).Text & "|" & _
                             lvi.SubItems(9).Text & "|" & _
                             lvi.SubItems(10).Text & "|" & _
                             lvi.SubItems(11).Text & "|" & _
                             lvi.SubItems(12).Text & "|" & _
                             lvi.SubItems(13).Text & "|" & _
                             lvi.SubItems(14).Text)
        Next

        writer.Close()
        BtnReponse.Enabled = False

    End Sub

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        '============================================================================================================================
        '==================='ACTIVER LE CHRONO====================
        '============================================================================================================================
        Timer1.Start()

        '============================================================================================================================
        '==================='LE CHRONO PREND SA VALEUR DU TABLEAU AU TEMPS REELLEMENT====================
        '============================================================================================================================


        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        '============================================================================================================================
        '===================GENERER AUTOMATIQUEMENT UN NOMBRE ET AFFICHER LES QUESTIONS====================
        '============================================================================================================================
        Dim nbr1 As Integer
        Randomize()
        nbr1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * nbr1

        i = ListView5.Items.Count()
        i = Int((i * (Rnd() + 0)))

        EnglishQuestionDevoirPastParticiple = ListView5.Items(i)

        OperationFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(0).Text + EnglishQuestionDevoirPastParticiple.SubItems(1).Text

        Tampon1Ok.Text = EnglishQuestionDevoirPastParticiple.SubItems(3).Text


        '============================================================================================================================
        '===================MASQUER OBJET====================
        '============================================================================================================================        

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        '============================================================================================================================
        '==================='DESACTIVER BOUTTON OU TEXTBOX====================
        '============================================================================================================================
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        '============================================================================================================================
        '==================='ACTIVER BOUTTON OU TEXTBOX====================
        '============================================================================================================================

        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible() = False
        Chrono.Visible() = True


        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""


    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            Timer1.Stop()

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text + EnglishQuestionDevoirPastParticiple.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text + EnglishQuestionDevoirPastParticiple.SubItems(2).Text + ReponseOk.Text

            ImageRater.Visible() = True
            TempsFini.Visible() = True
            ImageTrouver.Visible() = False
            TexteTrouver.Visible() = False

            Reponse.Enabled = False


            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            If ListView1.Items.Count = 0 Then


                Dim Item1 As ListViewItem

                Item1 = ListView1.Items.Add(DateDuJour.Text)
                Item1.SubItems.Add(NomUtilisateur.Text)
                Item1.SubItems.Add(MatiereFait.Text)
                Item1.SubItems.Add(LessonFait.Text)
                Item1.SubItems.Add(NiveauFait.Text)
                Item1.SubItems.Add(OperationFait.Text)

                Dim reponse1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim test0 As String = "abcde123"
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(test0)

                Dim Des As New System.Security.Cryptography.DESCryptoServiceProvider
                Des.Key = key
                Des.IV = key
                Dim encryptor As ICryptoTransform = Des.CreateEncryptor()
                Dim encrypted As Byte() = encryptor.TransformFinalBlock(reponse1, 0, reponse1.Length)

                reponseCoder = Convert.ToBase64String(encrypted)

                Item1.SubItems.Add(reponseCoder)

                Dim reponse2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim test2 As String = "abcde123"
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes(test2)

                Dim Des2 As New System.Security.Cryptography.DESCryptoServiceProvider
                Des2.Key = key2
                Des2.IV = key2
                Dim encryptor2 As ICryptoTransform = Des2.CreateEncryptor()
                Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(reponse2, 0, reponse2.Length)

                reponseOkCoder = Convert.ToBase64String(encrypted2)
                Item1.SubItems.Add(reponseOkCoder)

                Item1.SubItems.Add(EnonceFait.Text)
                Item1.SubItems.Add(ReponseEnonce.Text)
                Item1.SubItems.Add(Observation.Text)
                Item1.SubItems.Add(Temps.Text)
                Item1.SubItems.Add(Point.Text)
                Item1.SubItems.Add(Reste.Text)
                Item1.SubItems.Add(ResteOk.Text)

                Item1 = Nothing

            Else

                Dim Item1 As ListViewItem

                Item1 = ListView1.Items.Add(DateDuJour.Text)
                Item1.SubItems.Add(NomUtilisateur.Text)
                Item1.SubItems.Add(MatiereFait.Text)
                Item1.SubItems.Add(LessonFait.Text)
                Item1.SubItems.Add(NiveauFait.Text)
                Item1.SubItems.Add(OperationFait.Text)


                Dim reponse1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim test0 As String = "abcde123"
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes(test0)

                Dim Des As New System.Security.Cryptography.DESCryptoServiceProvider
                Des.Key = key
                Des.IV = key
                Dim encryptor As ICryptoTransform = Des.CreateEncryptor()
                Dim encrypted As Byte() = encryptor.TransformFinalBlock(reponse1, 0, reponse1.Length)

                reponseCoder = Convert.ToBase64String(encrypted)

                Item1.SubItems.Add(reponseCoder)

                Dim reponse2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim test2 As String = "abcde123"
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes(test2)

                Dim Des2 As New System.Security.Cryptography.DESCryptoServiceProvider
                Des2.Key = key2
                Des2.IV = key2
                Dim encryptor2 As ICryptoTransform = Des2.CreateEncryptor()
                Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(reponse2, 0, reponse2.Length)

                reponseOkCoder = Convert.ToBase64String(encrypted2)

                Item1.SubItems.Add(reponseOkCoder)
                Item1.SubItems.Add(EnonceFait.Text)
                Item1.SubItems.Add(ReponseEnonce.Text)
                Item1.SubItems.Add(Observation.Text)
                Item1.SubItems.Add(Temps.Text)
                Item1.SubItems.Add(Point.Text)
                Item1.SubItems.Add(Reste.Text)
                Item1.SubItems.Add(ResteOk.Text)
                Item1 = Nothing

            End If

            DateDuJour.Text = Date.Now

            NomUtilisateur.Text = Identification.Login.Text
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


            Dim writer As New System.IO.StreamWriter(textfile1)

            For Each lvi As ListViewItem In Me.ListView1.Items
                writer.WriteLine(lvi.Text & "|" & _
                                 lvi.SubItems(1).Text & "|" & _
                                 lvi.SubItems(2).Text & "|" & _
                                 lvi.SubItems(3).Text & "|" & _
                                 lvi.SubItems(4).Text & "|" & _
                                 lvi.SubItems(5).Text & "|" & _
                                 lvi.SubItems(6).Text & "|" & _
                                 lvi.SubItems(7).Text & "|" & _
                                 lvi.SubItems(8).Text & "|" & _
                                 lvi.SubItems(9).Text & "|" & _
                                 lvi.SubItems(10).Text & "|" & _
                                 lvi.SubItems(11).Text & "|" & _
                                 lvi.SubItems(12).Text & "|" & _
                                 lvi.SubItems(13).Text & "|" & _
                                 lvi.SubItems(14).Text)
            Next

            writer.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
