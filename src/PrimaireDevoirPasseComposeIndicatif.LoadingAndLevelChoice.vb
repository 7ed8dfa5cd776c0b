Imports System.Random
Imports System.IO
Imports System.IO.File
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System
Partial Public Class PrimaireDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    Dim i As Integer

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
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub PrimaireDevoirPasseComposeIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' All five files must be read before the combo boxes below index into ListView2, ListView3
        ' and ListView5. The Boolean results are not checked, so a failed read shows up later as
        ' an index error.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseComposeIndicatif.txt", "|")

        'Ajout des niveaux
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")

        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")


        'Faire disparaître les éléments
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        'Activer ou de sactiver
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False

        'Faire disparaître les éléments
        Reste.Visible = False


        'Affichage de la Date
        DateDuJour.Text = Date.Now

        'Affichage de l'utilisateur en cours
        NomUtilisateur.Text = Identification.Login.Text

        'Affichage des listes dans les combobox
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' The line above needs at least 2 rows in Matiere.txt. This line needs at least 11 rows in
        ' Lecon.txt, and row 10 must have a second field. Otherwise Load throws.
        LessonFait.Text = ListView3.Items(10).SubItems(1).Text

        ' i still holds its default of 0 here, so this takes the first question row. An empty
        ' question file makes Load throw.
        QuestionPasseComposeIndicatif = ListView5.Items(i)

    End Sub
    'Remplissage des tables à partir des fichiers textes
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aContent() As String
        Dim sCurrentLine As String
        Dim sr As StreamReader
        Dim aResult As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim lvLine As ListViewItem
        Try
            sCurrentLine = ""

            ' Len of Nothing is 0, so an empty or Nothing path falls back to the textfile field.
            If Len(sPath) = 0 Then
                sPath = textfile1 ''Indiquer le chemin du fichier texte
            End If

            ' Any separator passed in is replaced here, so every file is split on "|".
            sSeperator = "|"

            ' The reader opens before File.Exists is checked, so a missing file throws here. The
            ' Catch then swallows it, the function returns False and ListView1 stays empty. The
            ' same holds in the four functions below.
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then

                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True

                    ''' Lecture des textes 
                    Do
                        sCurrentLine = sr.ReadLine                        'Ecrit toutes le ligne dans la variable
                        If sCurrentLine IsNot Nothing Then
                            ' Each "|" adds a column. The line "a|b|c" becomes an item with text
                            ' "a" and three subitems, with SubItems(0) = "a". An empty line still
                            ' adds one item with empty text, which shifts the row indexes read
                            ' later.
                            aContent = sCurrentLine.Split(sSeperator)     'Découper la ligne en fonction du "|" défini
                            lvLine = New ListViewItem(aContent)           ' lvLine devient un tableau contenant les items 
                            .Items.Add(lvLine)                            'Affichage du résultat sous forme d'un tableau
                        End If

                    Loop While sCurrentLine IsNot Nothing

                    ''' close StreamReader object
                    sr.Close()
                End With

            End If

            bReturnValue = True
        Catch ex As Exception
        End Try

        Return bReturnValue
    End Function

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aContent() As String
        Dim sCurrentLine As String
        Dim sr As StreamReader
        Dim aResult As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim lvLine As ListViewItem
        Try
            sCurrentLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile2 ''Indiquer le chemin du fichier texte
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then

                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True

                    ''' Lecture des textes 
                    Do
                        sCurrentLine = sr.ReadLine                        'Ecrit toutes le ligne dans la variable
                        If sCurrentLine IsNot Nothing Then
                            aContent = sCurrentLine.Split(sSeperator)     'Découper la ligne en fonction du "|" défini
                            lvLine = New ListViewItem(aContent)           ' lvLine devient un tableau contenant les items 
                            .Items.Add(lvLine)                            'Affichage du résultat sous forme d'un tableau
                        End If

                    Loop While sCurrentLine IsNot Nothing

                    ''' close StreamReader object
                    sr.Close()
                End With

            End If

            bReturnValue = True
        Catch ex As Exception
        End Try

        Return bReturnValue
    End Function

    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aContent() As String
        Dim sCurrentLine As String
        Dim sr As StreamReader
        Dim aResult As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim lvLine As ListViewItem
        Try
            sCurrentLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile3 ''Indiquer le chemin du fichier texte
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then

                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True

                    ''' Lecture des textes 
                    Do
                        sCurrentLine = sr.ReadLine                        'Ecrit toutes le ligne dans la variable
                        If sCurrentLine IsNot Nothing Then
                            aContent = sCurrentLine.Split(sSeperator)     'Découper la ligne en fonction du "|" défini
                            lvLine = New ListViewItem(aContent)           ' lvLine devient un tableau contenant les items 
                            .Items.Add(lvLine)                            'Affichage du résultat sous forme d'un tableau
                        End If

                    Loop While sCurrentLine IsNot Nothing

                    ''' close StreamReader object
                    sr.Close()
                End With


            End If
            bReturnValue = True
        Catch ex As Exception
        End Try

        Return bReturnValue
    End Function

    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aContent() As String
        Dim sCurrentLine As String
        Dim sr As StreamReader
        Dim aResult As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim lvLine As ListViewItem
        Try
            sCurrentLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile4 ''Indiquer le chemin du fichier texte
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then

                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True

                    ''' Lecture des textes 
                    Do
                        sCurrentLine = sr.ReadLine                        'Ecrit toutes le ligne dans la variable
                        If sCurrentLine IsNot Nothing Then
                            aContent = sCurrentLine.Split(sSeperator)     'Découper la ligne en fonction du "|" défini
                            lvLine = New ListViewItem(aContent)           ' lvLine devient un tableau contenant les items 
                            .Items.Add(lvLine)                            'Affichage du résultat sous forme d'un tableau
                        End If

                    Loop While sCurrentLine IsNot Nothing

                    ''' close StreamReader object
                    sr.Close()
                End With

            End If

            bReturnValue = True
        Catch ex As Exception
        End Try

        Return bReturnValue
    End Function

    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aContent() As String
        Dim sCurrentLine As String
        Dim sr As StreamReader
        Dim aResult As New ArrayList
        Dim bReturnValue As Boolean = False
        Dim lvLine As ListViewItem
        Try
            sCurrentLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile5 ''Indiquer le chemin du fichier texte
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then

                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True

                    ''' Lecture des textes 
                    Do
                        sCurrentLine = sr.ReadLine                        'Ecrit toutes le ligne dans la variable
                        If sCurrentLine IsNot Nothing Then
                            aContent = sCurrentLine.Split(sSeperator)     'Découper la ligne en fonction du "|" défini
                            lvLine = New ListViewItem(aContent)           ' lvLine devient un tableau contenant les items 
                            .Items.Add(lvLine)                            'Affichage du résultat sous forme d'un tableau
                        End If

                    Loop While sCurrentLine IsNot Nothing

                    ''' close StreamReader object
                    sr.Close()
                End With

            End If

            bReturnValue = True
        Catch ex As Exception
        End Try

        Return bReturnValue
    End Function

    ''' <summary>
    ''' SelectedIndex 0 to 4 follows the order in which Load adds the five levels (être, avoir, then
    ''' the three verb groups). The blocks are independent Ifs, so SelectedIndex -1 (no selection)
    ''' runs none of them.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim Intensive As Integer

        'Condition par rapport au niveau choisi
        'Niveau 1
        If NiveauFait.SelectedIndex = 0 Then ''niveau 1 sur 5
            ' A Windows Forms Timer raises Tick on the UI thread, so no tick can run before this
            ' handler returns and Chrono is filled.
            Timer1.Start()

            'Affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            'Mise en place de l'opération désirée
            Randomize()
            ' Intensive is between 0 and 19.
            Intensive = Int(20 * (Rnd() + 0))
            ' Nombre2 is between 1 and 100, so it is never 0.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            ' The text is converted to a number before the product. Nombre2 = 7 and Intensive = 3
            ' give 21, and the result ranges from 0 to 1900.
            Nombre1.Text = Nombre2.Text * Intensive ''Nombre1 ou Nombre 2
            'Entrée de l'üopération avec la matière et la leçon de la table, la ligne et la colonne

            i = ListView5.Items.Count
            ' Rnd returns a value in [0, 1), so the index runs from 0 to Count - 1. With 5 rows, i
            ' starts at 5 and Int(5 * Rnd()) gives 0 to 4. With 1 row the index is always 0. With
            ' no rows, i is 0 and Int(0 * Rnd()) is 0, so Items(i) throws.
            i = Int(i * (Rnd() + 0))

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Each question row shares column 0 across levels, then has four columns per level.
            ' The three concatenated columns form the question and the fourth holds the expected
            ' answer. Level 0 uses columns 1 to 3 and 4, so a row needs at least 21 fields for
            ' level 4 to work. The columns are joined without a separator, so each column must
            ' carry its own spacing.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(1).Text & QuestionPasseComposeIndicatif.SubItems(2).Text & QuestionPasseComposeIndicatif.SubItems(3).Text
            ' Tampon1Ok keeps the expected answer for this level (column 4 + 4 * SelectedIndex).
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(4).Text

            'Disparition des images et autres
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' masquer stays visible from Load until a level is chosen.
            masquer.Visible = False

            'Disparition et affichage de certaines zones

            Reponse.Enabled = True
            ' Both buttons stay disabled when a question starts. Only the answer box is enabled.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' The level list is locked while a question is in progress, so the question, the
            ' expected answer and the timer stay tied to one level.
            NiveauFait.Enabled = False
            Reste.Visible = False

            'Rendre vide les textes qui servent dans les calculs internent si l'utilisateur à déjà fait une affectation
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        'Niveau 2
        If NiveauFait.SelectedIndex = 1 Then ''niveau 2 sur 5
            Timer1.Start()

            'Affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            'Mise en place de l'opération désirée
            Randomize()
            ' Nombre1 is between 0 and 9999 and Nombre2 between 1 and 100. The three levels below
            ' use the same ranges.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            'Entrée de l'üopération avec la matière et la leçon de la table, la ligne et la colonne

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Level 1 reads columns 5 to 7, and its expected answer is in column 8.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(5).Text & QuestionPasseComposeIndicatif.SubItems(6).Text & QuestionPasseComposeIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(8).Text

            'Disparition des images et autres
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables Reste. The other levels hide it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'Disparition et affichage de certaines zones
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            'Rendre vide les textes qui servent dans les calculs internent si l'utilisateur à déjà fait une affectation
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        'Niveau 3
        If NiveauFait.SelectedIndex = 2 Then ''niveau 3 sur 5
            Timer1.Start()

            'Affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            'Mise en place de l'opération désirée
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            'Entrée de l'üopération avec la matière et la leçon de la table, la ligne et la colonne

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Level 2 reads columns 9 to 11, and its expected answer is in column 12.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(9).Text & QuestionPasseComposeIndicatif.SubItems(10).Text & QuestionPasseComposeIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(12).Text

            'Disparition des images et autres
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'Disparition et affichage de certaines zones
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            'Rendre vide les textes qui servent dans les calculs internent si l'utilisateur à déjà fait une affectation
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If


        'Niveau 4
        If NiveauFait.SelectedIndex = 3 Then ''niveau 4 sur 5
            Timer1.Start()

            'Affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            'Mise en place de l'opération désirée
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            'Entrée de l'üopération avec la matière et la leçon de la table, la ligne et la colonne

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Level 3 reads columns 13 to 15, and its expected answer is in column 16.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(13).Text & QuestionPasseComposeIndicatif.SubItems(14).Text & QuestionPasseComposeIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(16).Text

            'Disparition des images et autres
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'Disparition et affichage de certaines zones
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            'Rendre vide les textes qui servent dans les calculs internent si l'utilisateur à déjà fait une affectation
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        'Niveau 5
        If NiveauFait.SelectedIndex = 4 Then ''niveau 5 sur 5
            Timer1.Start()

            'Affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            'Mise en place de l'opération désirée
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            'Entrée de l'üopération avec la matière et la leçon de la table, la ligne et la colonne

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Level 4 reads columns 17 to 19, and its expected answer is in column 20.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(17).Text & QuestionPasseComposeIndicatif.SubItems(18).Text & QuestionPasseComposeIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(20).Text

            'Disparition des images et autres
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'Disparition et affichage de certaines zones
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            'Rendre vide les textes qui servent dans les calculs internent si l'utilisateur à déjà fait une affectation
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

    End Sub

End Class
