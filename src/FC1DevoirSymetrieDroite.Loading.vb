Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class FC1DevoirSymetrieDroite
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents AnglesC As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox

    Dim i As Integer
    Dim k As Integer
    Dim C1QuestionSymetrie As System.Windows.Forms.ListViewItem
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim AB As Double
   
    Private Sub MFAddition_Load(ByVal sender As Object, _
           ByVal e As System.EventArgs) Handles MyBase.Load

        'Ecrire le titre
        Me.Text = My.Application.Info.AssemblyName
        'Remplir mon treeview
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        'Ecrire le titre
        Me.Text = My.Application.Info.AssemblyName
        'Remplir mon treeview
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        'Ecrire le titre
        Me.Text = My.Application.Info.AssemblyName
        'Remplir mon treeview
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        'Ecrire le titre
        Me.Text = My.Application.Info.AssemblyName
        'Remplir mon treeview
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        'Ecrire le titre
        Me.Text = My.Application.Info.AssemblyName
        'Remplir mon treeview
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionSymetrieDroite.txt", "|")
        'Ecrire le titre
        Me.Text = My.Application.Info.AssemblyName
        'Remplir mon treeview
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")
        'description du niveau 
        NiveauFait.Items.Add("Symmetry")
        'mettre le combobox à la bonne imformation
        NiveauFait.Text = NiveauFait.Items(0)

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

        'recuperer la date courante
        DateDuJour.Text = DateTime.Now
        'mettre par defaultt le nom de l'elv à partir de la page identification
        NomUtilisateur.Text = Identification.Login.Text
        'mettre par defaut la matiere
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        'mettre par defaut la listoire
        LessonFait.Text = ListView3.Items(12).SubItems(0).Text

        'l'enonce du calcul
        C1QuestionSymetrie = ListView5.Items(i)
        'le minuteur
        Timer1.Start()
        'recupere le compteur à rebour
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        'génerer aleatoire pour le triangle rectangle

        Randomize()
        Dim MesFigures As Integer
        MesFigures = Int((1 - 0) * (Rnd() + 0))
        If MesFigures = 0 Then
            'Generer de triangle rectangle de maniere aleatoire
            'niveau triangle rectangle en 5e ou 4eme
            Figure.Image = Image.FromFile("" & ListView6.Items(0).SubItems(1).Text & "")
            AB = Int((80 - 10) * (Rnd() + 0)) + 10

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            C1QuestionSymetrie = ListView5.Items(i)

            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text
        End If
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'Déclaration de mes variables
        Dim MonArray() As String
        Dim MonArrayList As New ArrayList
        Dim bolRtn As Boolean = False

        Try
            'Déclaration de mes variables
            Dim sr As StreamReader
            Dim sLine As String = ""
            'Alimenter le path si il n'a pas été passé par l'appellant
            If Len(sPath) = 0 Then sPath = textfile1

            'Garder mon séparateur
            sSeperator = "|"
            'Ouvrir le flux
            sr = New StreamReader(sPath)
            'Vérifier si le Fichier Existe
            If System.IO.File.Exists(sPath) Then

                'Initialiser ma propriété du listview
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Dim itm As ListViewItem
                Do
                    'Lire une ligne
                    sLine = sr.ReadLine()
                    'S'assurer qu'elle ne soit pas nulle
                    If Not sLine Is Nothing Then
                        'Valoriser mon array (MonArray) 
                        MonArray = sLine.Split(sSeperator)
                        'Passer mon ListViewItem 
                        itm = New ListViewItem(MonArray)
                        'Valoriser mon Listview
                        ListView1.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                'Fermer le flux
                sr.Close()
            End If
            'Remonter que ça a marché
            bolRtn = True
        Catch ex As Exception
        End Try

        Return bolRtn

    End Function
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'Déclaration de mes variables
        Dim MonArray() As String
        Dim MonArrayList As New ArrayList
        Dim bolRtn As Boolean = False

        Try
            'Déclaration de mes variables
            Dim sr As StreamReader
            Dim sLine As String = ""
            'Alimenter le path si il n'a pas été passé par l'appellant
            If Len(sPath) = 0 Then sPath = textfile2

            'Garder mon séparateur
            sSeperator = "|"
            'Ouvrir le flux
            sr = New StreamReader(sPath)
            'Vérifier si le Fichier Existe
            If System.IO.File.Exists(sPath) Then

                'Initialiser ma propriété du listview
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Dim itm As ListViewItem
                Do
                    'Lire une ligne
                    sLine = sr.ReadLine()
                    'S'assurer qu'elle ne soit pas nulle
                    If Not sLine Is Nothing Then
                        'Valoriser mon array (MonArray) 
                        MonArray = sLine.Split(sSeperator)
                        'Passer mon ListViewItem 
                        itm = New ListViewItem(MonArray)
                        'Valoriser mon Listview
                        ListView2.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                'Fermer le flux
                sr.Close()
            End If
            'Remonter que ça a marché
            bolRtn = True
        Catch ex As Exception
        End Try

        Return bolRtn

    End Function
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'Déclaration de mes variables
        Dim MonArray() As String
        Dim MonArrayList As New ArrayList
        Dim bolRtn As Boolean = False

        Try
            'Déclaration de mes variables
            Dim sr As StreamReader
            Dim sLine As String = ""
            'Alimenter le path si il n'a pas été passé par l'appellant
            If Len(sPath) = 0 Then sPath = textfile3

            'Garder mon séparateur
            sSeperator = "|"
            'Ouvrir le flux
            sr = New StreamReader(sPath)
            'Vérifier si le Fichier Existe
            If System.IO.File.Exists(sPath) Then

                'Initialiser ma propriété du listview
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Dim itm As ListViewItem
                Do
                    'Lire une ligne
                    sLine = sr.ReadLine()
                    'S'assurer qu'elle ne soit pas nulle
                    If Not sLine Is Nothing Then
                        'Valoriser mon array (MonArray) 
                        MonArray = sLine.Split(sSeperator)
                        'Passer mon ListViewItem 
                        itm = New ListViewItem(MonArray)
                        'Valoriser mon Listview
                        ListView3.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                'Fermer le flux
                sr.Close()
            End If
            'Remonter que ça a marché
            bolRtn = True
        Catch ex As Exception
        End Try

        Return bolRtn

    End Function
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'Déclaration de mes variables
        Dim MonArray() As String
        Dim MonArrayList As New ArrayList
        Dim bolRtn As Boolean = False

        Try
            'Déclaration de mes variables
            Dim sr As StreamReader
            Dim sLine As String = ""
            'Alimenter le path si il n'a pas été passé par l'appellant
            If Len(sPath) = 0 Then sPath = textfile4

            'Garder mon séparateur
            sSeperator = "|"
            'Ouvrir le flux
            sr = New StreamReader(sPath)
            'Vérifier si le Fichier Existe
            If System.IO.File.Exists(sPath) Then

                'Initialiser ma propriété du listview
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Dim itm As ListViewItem
                Do
                    'Lire une ligne
                    sLine = sr.ReadLine()
                    'S'assurer qu'elle ne soit pas nulle
                    If Not sLine Is Nothing Then
                        'Valoriser mon array (MonArray) 
                        MonArray = sLine.Split(sSeperator)
                        'Passer mon ListViewItem 
                        itm = New ListViewItem(MonArray)
                        'Valoriser mon Listview
                        ListView4.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                'Fermer le flux
                sr.Close()
            End If
            'Remonter que ça a marché
            bolRtn = True
        Catch ex As Exception
        End Try

        Return bolRtn

    End Function
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'Déclaration de mes variables
        Dim MonArray() As String
        Dim MonArrayList As New ArrayList
        Dim bolRtn As Boolean = False

        Try
            'Déclaration de mes variables
            Dim sr As StreamReader
            Dim sLine As String = ""
            'Alimenter le path si il n'a pas été passé par l'appellant
            If Len(sPath) = 0 Then sPath = textfile5

            'Garder mon séparateur
            sSeperator = "|"
            'Ouvrir le flux
            sr = New StreamReader(sPath)
            'Vérifier si le Fichier Existe
            If System.IO.File.Exists(sPath) Then

                'Initialiser ma propriété du listview
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Dim itm As ListViewItem
                Do
                    'Lire une ligne
                    sLine = sr.ReadLine()
                    'S'assurer qu'elle ne soit pas nulle
                    If Not sLine Is Nothing Then
                        'Valoriser mon array (MonArray) 
                        MonArray = sLine.Split(sSeperator)
                        'Passer mon ListViewItem 
                        itm = New ListViewItem(MonArray)
                        'Valoriser mon Listview
                        ListView5.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                'Fermer le flux
                sr.Close()
            End If
            'Remonter que ça a marché
            bolRtn = True
        Catch ex As Exception
        End Try

        Return bolRtn

    End Function
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'Déclaration de mes variables
        Dim MonArray() As String
        Dim MonArrayList As New ArrayList
        Dim bolRtn As Boolean = False

        Try
            'Déclaration de mes variables
            Dim sr As StreamReader
            Dim sLine As String = ""
            'Alimenter le path si il n'a pas été passé par l'appellant
            If Len(sPath) = 0 Then sPath = textfile6

            'Garder mon séparateur
            sSeperator = "|"
            'Ouvrir le flux
            sr = New StreamReader(sPath)
            'Vérifier si le Fichier Existe
            If System.IO.File.Exists(sPath) Then

                'Initialiser ma propriété du listview
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Dim itm As ListViewItem
                Do
                    'Lire une ligne
                    sLine = sr.ReadLine()
                    'S'assurer qu'elle ne soit pas nulle
                    If Not sLine Is Nothing Then
                        'Valoriser mon array (MonArray) 
                        MonArray = sLine.Split(sSeperator)
                        'Passer mon ListViewItem 
                        itm = New ListViewItem(MonArray)
                        'Valoriser mon Listview
                        ListView6.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                'Fermer le flux
                sr.Close()
            End If
            'Remonter que ça a marché
            bolRtn = True
        Catch ex As Exception
        End Try

        Return bolRtn

    End Function
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        'la reponse correcte
        ReponseOk.Text = Tampon1Ok.Text

        If k = 0 Then
            'Conserver la première opération pour la facture en fin de séance
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
        End If
        If Reponse.Text = Tampon1Ok.Text Then
            'cas de reponse juste
            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Nombre2.Visible = True
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
        End If
        If Not Reponse.Text = Tampon1Ok.Text Then
            'cas de reponse fausse
            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False


            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            Reponse.Enabled = False
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
        End If

        If ListView1.Items.Count = 0 Then
            'La première répétition
            Dim lsvItem As ListViewItem
            lsvItem = ListView1.Items.Add(DateDuJour.Text)
            lsvItem.SubItems.Add(NomUtilisateur.Text)
            lsvItem.SubItems.Add(MatiereFait.Text)
            lsvItem.SubItems.Add(LessonFait.Text)
            lsvItem.SubItems.Add(NiveauFait.Text)
            lsvItem.SubItems.Add(OperationFait.Text)
            ' les Données du textbox Reponse   "NombreFait1"
            Dim result() As Byte
            Dim cle() As Byte
            cle = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descsp As New System.Security.Cryptography.DESCryptoServiceProvider()

            descsp.Key = cle
            descsp.IV = cle

            Dim ict1 As ICryptoTransform

            ict1 = descsp.CreateEncryptor()

            result = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            Dim tr2() As Byte
            tr2 = ict1.TransformFinalBlock(result, 0, result.Length)
            reponseCoder = Convert.ToBase64String(tr2)

            lsvItem.SubItems.Add(reponseCoder)
            Dim result2() As Byte
            Dim cle2() As Byte
            cle2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descsp2 As New System.Security.Cryptography.DESCryptoServiceProvider()

            descsp2.Key = cle2
            descsp2.IV = cle2

            Dim ict2 As ICryptoTransform

            ict2 = descsp2.CreateEncryptor()

            result2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim tr3() As Byte
            tr3 = ict2.TransformFinalBlock(result2, 0, result2.Length)
            reponseOkCoder = Convert.ToBase64String(tr3)

            lsvItem.SubItems.Add(reponseOkCoder)

            lsvItem.SubItems.Add(EnonceFait.Text)
            lsvItem.SubItems.Add(ReponseEnonce.Text)
            lsvItem.SubItems.Add(Observation.Text)
            lsvItem.SubItems.Add(Temps.Text)
            lsvItem.SubItems.Add(Point.Text)
            lsvItem.SubItems.Add(Reste.Text)
            lsvItem.SubItems.Add(ResteOk.Text)
            lsvItem = Nothing
        Else
            'De la deuxième répétition à celle en cours
            Dim lsvItem As ListViewItem
            lsvItem = ListView1.Items.Add(DateDuJour.Text)
            lsvItem.SubItems.Add(NomUtilisateur.Text)
            lsvItem.SubItems.Add(MatiereFait.Text)
            lsvItem.SubItems.Add(LessonFait.Text)
            lsvItem.SubItems.Add(NiveauFait.Text)
            lsvItem.SubItems.Add(OperationFait.Text)

            ' les Données du textbox Reponse   "NombreFait1"
            Dim result() As Byte
            Dim cle() As Byte
            cle = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descsp As New System.Security.Cryptography.DESCryptoServiceProvider()

            descsp.Key = cle
            descsp.IV = cle

            Dim ict1 As ICryptoTransform

            ict1 = descsp.CreateEncryptor()

            result = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            Dim tr2() As Byte
            tr2 = ict1.TransformFinalBlock(result, 0, result.Length)
            reponseCoder = Convert.ToBase64String(tr2)

            lsvItem.SubItems.Add(reponseCoder)
            Dim result2() As Byte
            Dim cle2() As Byte
            cle2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descsp2 As New System.Security.Cryptography.DESCryptoServiceProvider()

            descsp2.Key = cle2
            descsp2.IV = cle2

            Dim ict2 As ICryptoTransform

            ict2 = descsp2.CreateEncryptor()

            result2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim tr3() As Byte
            tr3 = ict2.TransformFinalBlock(result2, 0, result2.Length)
            reponseOkCoder = Convert.ToBase64String(tr3)

            lsvItem.SubItems.Add(reponseOkCoder)

            lsvItem.SubItems.Add(EnonceFait.Text)
            lsvItem.SubItems.Add(ReponseEnonce.Text)
            lsvItem.SubItems.Add(Observation.Text)
            lsvItem.SubItems.Add(Temps.Text)
            lsvItem.SubItems.Add(Point.Text)
            lsvItem.SubItems.Add(Reste.Text)
            lsvItem.SubItems.Add(ResteOk.Text)
            lsvItem = Nothing
        End If

        'recupere la date courante
        DateDuJour.Text = DateTime.Now
        'recupere le nom de l'utilisateur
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

        Dim Sw As StreamWriter
        Sw = New StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items

            Sw.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)

        Next
        Sw.Close()

        BtnReponse.Enabled = False


    End Sub


    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        Timer1.Start()

        Chrono.Text = ListView4.Items(0).SubItems(2).Text


        'génerer aleatoire pour le triangle rectangle

        Randomize()
        Dim MesFigures As Integer
        MesFigures = Int((1 - 0) * (Rnd() + 0))
        If MesFigures = 0 Then
            'Generer de triangle rectangle de maniere aleatoire
            'niveau triangle rectangle en 5e ou 4eme
            RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(1).Text & "")
            AB = Int((80 - 10) * (Rnd() + 0)) + 10

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            C1QuestionSymetrie = ListView5.Items(i)

            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text
        End If
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
End Class
