Imports System.IO

Partial Public Class PrimaryDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Quiz form for the compound past tense. Five ListViews hold the rows of five "|"-separated
    ''' text files. Choosing a level draws a random row of ListView5, shows its question in
    ''' OperationFait and puts the expected answer in Tampon1Ok.
    ''' </summary>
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

    ''' <summary>
    ''' variable globale pour la question
    ''' </summary>
    ''' <remarks></remarks>
    Dim i As Integer

    ''' <summary>
    ''' charge les variables chemin et les données du listview
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PrimaryDevoirPasseComposeIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName ' récupérer le nom du programme et le projet pour le centralition du titre de la form
        ' The five files must be read before the lookups at the end of this method, which index
        ' into the lists they fill. Only the question file's result is checked: without it the form
        ' closes; another file that fails to load leaves its list empty, and the lookups then throw.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")  'appelle de la fonction du listview
        Me.Text = My.Application.Info.AssemblyName ' récupérer le nom du programme et le projet pour le centralition du titre de la form
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")  'appelle de la fonction du listview
        Me.Text = My.Application.Info.AssemblyName ' récupérer le nom du programme et le projet pour le centralition du titre de la form
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")  'appelle de la fonction du listview
        Me.Text = My.Application.Info.AssemblyName ' récupérer le nom du programme et le projet pour le centralition du titre de la form
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")  'appelle de la fonction du listview
        Me.Text = My.Application.Info.AssemblyName ' récupérer le nom du programme et le projet pour le centralition du titre de la form
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseComposeIndicatif.txt", "|") Then  'appelle de la fonction du listview
            Me.Close()
            Exit Sub
        End If


        ' The order of these entries gives the SelectedIndex values 0 to 4 tested in
        ' Niveau_SelectedIndexChanged. Inserting or reordering an entry changes which file columns
        ' that level reads.
        NiveauFait.Items.Add("Auxiliaire être")         ' Ajoute des termes de niveau dans la liste déroulante combobox niveau
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")

        ImageRater.Visible = False  ' rend invisible le battement de mains 
        ImageTrouver.Visible = False  ' rend invisible la bombe quand temps est écoulé

        TexteRater.Visible = False  'empêche l'image de la plaquette txt réponse fausse d'être visible
        TexteTrouver.Visible = False  'empêche l'image de la plaquette txt réponse juste d'être visible
        Chrono.Visible = False  ' rend invisible le chrono car celui-ci s'écoule sans arrêt
        TempsFini.Visible = False   'rend invisible le temps fini quand chrono s'écoule
        masquer.Visible = True  'rend visible la textbox qui masque la réponse

        BtnOperation.Enabled = False ' grise le bouton 
        BtnReponse.Enabled = False   ' grise le bouton
        Reponse.Enabled = False      ' grise la textbox

        Reste.Visible = False
        ' Date.Now is turned into text using the current culture's date and time format.
        DateDuJour.Text = Date.Now
        ' Copied once at load, so a later change to Identification.Login is not reflected here.
        NomUtilisateur.Text = Identification.Login.Text
        ' Needs at least two lines in Matiere.txt, because this takes the first field of the
        ' second line.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Needs at least eleven lines in Lecon.txt, and the eleventh must have two fields. Fewer
        ' lines or fields throw ArgumentOutOfRangeException during Load.
        LessonFait.Text = ListView3.Items(10).SubItems(1).Text

        ' i has not been assigned yet, so it is 0 here and the first question row is held until a
        ' level is picked.
        QuestionPasseComposeIndicatif = ListView5.Items(i)


    End Sub
    ''' <summary>
    ''' charge les données du listview 5 NiveauIngales
    ''' </summary>
    ''' <param name="sPath"></param>
    ''' <param name="sSeperator"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fill_TreeView5(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                    ByVal Optional sSeperator As String = "|") As Boolean

        ' Reads the file one line at a time into ListView5, one row per line. Returns True when
        ' the reading finishes. Any exception is caught and shown, and the function then
        ' returns False, leaving whatever rows were already added.
        Dim sBuffer As String()                                                 ' déclaration de la variable 

        Dim collItemsCollection As New ArrayList
        Dim bRetVal As Boolean = False
        Try
            Dim lviItem As ListViewItem                                          ' déclaration de la variable pour Listview
            Dim sChapitre As StreamReader                                        ' déclaration de la variable pour lire un document
            Dim sEchange As String = ""                                          ' déclaration de la variable et initialise a vide
            If Len(sPath) = 0 Then                                               ' teste si sPath est vide
                sPath = textfile5                                                ' si oui sPath = textfile5
            End If

            ' Whatever separator the caller passes, lines are always split on "|".
            sSeperator = "|"                                          ' attribue un séparateur à sSeperator
            sChapitre = New StreamReader(sPath)                       ' variable Ouvre un fichier pour lire un fichier
            If File.Exists(sPath) = True Then                                   ' teste si le fichier existe 

                ListView5.View = View.Details                                  ' Dans cette vue, les éléments de la liste s'affiche dans une grille avec des colonnes
                ListView5.GridLines = True                                     ' affiche le quadrillage pour createcolonnes
                ListView5.FullRowSelect = True                                 ' le clic sélectionnera les éléments de la ligne entière pour une liste qui a construit une création en grille


                Do                                                              ' boucle la lecture du fichier 
                    sEchange = sChapitre.ReadLine()                             ' lecture lignes 
                    ' ReadLine returns Nothing only at end of file. A blank line gives an empty
                    ' string and still adds a row holding one empty field.
                    If Not sEchange Is Nothing Then                             ' teste si pas d'autres lignes
                        ' Split uses only the first character of sSeperator. A field value cannot
                        ' contain "|" without being cut into two columns.
                        sBuffer = sEchange.Split(CChar(sSeperator))             ' recherche des séparateurs et de la ligne
                        lviItem = New ListViewItem(sBuffer)                     ' nouvelles données sont créées avec les sépate
                        ' Rows are appended and never cleared, so loading the same file twice
                        ' doubles the list. The first field becomes the item text, SubItems(0),
                        ' and the rest follow as SubItems(1) onward.
                        ListView5.Items.Add(lviItem)                            ' ajoute un nouvel éléments
                    End If
                Loop Until sEchange Is Nothing                                 ' quitte la boucle à la fin du fichier
                sChapitre.Close()                                              ' ferme le fichier

            End If

            ' Reached only if nothing above threw.
            bRetVal = True

        Catch ex As Exception                                               ' indique s'il y a erreur
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return bRetVal
    End Function

    ''' <summary>
    ''' charge les données du listview 4 Option de réponse
    ''' </summary>
    ''' <param name="sPath"></param>
    ''' <param name="sSeperator"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fill_TreeView4(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                    ByVal Optional sSeperator As String = "|") As Boolean

        ' Same loader as Fill_TreeView5, filling ListView4. The timer reads ListView4 row 0, field
        ' 2.
        Dim sBuffer As String()                                                 ' déclaration de la variable 

        Dim collItemsCollection As New ArrayList
        Dim bRetVal As Boolean = False
        Try
            Dim lviItem As ListViewItem                                          ' déclaration de la variable pour Listview
            Dim sChapitre As StreamReader                                        ' déclaration de la variable pour lire un document
            Dim sEchange As String = ""                                          ' déclaration de la variable et initialise a vide
            If Len(sPath) = 0 Then                                               ' teste si sPath est vide
                sPath = textfile4                                                ' si oui sPath = textfile4
            End If

            sSeperator = "|"                                          ' attribue un séparateur à sSeperator
            sChapitre = New StreamReader(sPath)                       ' variable Ouvre un fichier pour lire un fichier
            If File.Exists(sPath) = True Then                                   ' teste si le fichier existe 

                ListView4.View = View.Details                                  ' Dans cette vue, les éléments de la liste s'affiche dans une grille avec des colonnes
                ListView4.GridLines = True                                     ' affiche le quadrillage pour createcolonnes
                ListView4.FullRowSelect = True                                 ' le clic sélectionnera les éléments de la ligne entière pour une liste qui a construit une création en grille


                Do                                                              ' boucle la lecture du fichier 
                    sEchange = sChapitre.ReadLine()                             ' lecture lignes 
                    If Not sEchange Is Nothing Then                             ' teste si pas d'autres lignes
                        sBuffer = sEchange.Split(CChar(sSeperator))             ' recherche des séparateurs et de la ligne
                        lviItem = New ListViewItem(sBuffer)                     ' nouvelles données sont créées avec les sépate
                        ListView4.Items.Add(lviItem)                            ' ajoute un nouvel éléments
                    End If
                Loop Until sEchange Is Nothing                                 ' quitte la boucle à la fin du fichier
                sChapitre.Close()                                              ' ferme le fichier

            End If

            bRetVal = True

        Catch ex As Exception                                               ' indique s'il y a erreur

        End Try

        Return bRetVal
    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView5, filling ListView3. Load reads row 10, field 1.
    ''' </summary>
    Private Function Fill_TreeView3(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                ByVal Optional sSeperator As String = "|") As Boolean

        Dim sBuffer As String()                                                 ' déclaration de la variable 

        Dim collItemsCollection As New ArrayList
        Dim bRetVal As Boolean = False
        Try
            Dim lviItem As ListViewItem                                          ' déclaration de la variable pour Listview
            Dim sChapitre As StreamReader                                        ' déclaration de la variable pour lire un document
            Dim sEchange As String = ""                                          ' déclaration de la variable et initialise a vide
            If Len(sPath) = 0 Then                                               ' teste si sPath est vide
                sPath = textfile3                                                ' si oui sPath = textfile3
            End If

            sSeperator = "|"                                          ' attribue un séparateur à sSeperator
            sChapitre = New StreamReader(sPath)                       ' variable Ouvre un fichier pour lire un fichier
            If File.Exists(sPath) = True Then                                   ' teste si le fichier existe

                ListView3.View = View.Details                                  ' Dans cette vue, les éléments de la liste s'affiche dans une grille avec des colonnes
                ListView3.GridLines = True                                     ' affiche le quadrillage pour createcolonnes
                ListView3.FullRowSelect = True                                 ' le clic sélectionnera les éléments de la ligne entière pour une liste qui a construit une création en grille

                Do                                                              ' boucle la lecture du fichier 
                    sEchange = sChapitre.ReadLine()                             ' lecture lignes 
                    If Not sEchange Is Nothing Then                             ' teste si pas d'autres lignes
                        sBuffer = sEchange.Split(CChar(sSeperator))             ' recherche des séparateurs et de la ligne
                        lviItem = New ListViewItem(sBuffer)                     ' nouvelles données sont créées avec les sépate
                        ListView3.Items.Add(lviItem)                            ' ajoute un nouvel éléments
                    End If
                Loop Until sEchange Is Nothing                                 ' quitte la boucle à la fin du fichier
                sChapitre.Close()                                              ' ferme le fichier

            End If

            bRetVal = True

        Catch ex As Exception                                               ' indique s'il y a erreur

        End Try

        Return bRetVal
    End Function


    ''' <summary>
    ''' Same loader as Fill_TreeView5, filling ListView2. Load reads row 1, field 0.
    ''' </summary>
    Private Function Fill_TreeView2(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                 ByVal Optional sSeperator As String = "|") As Boolean

        Dim sBuffer As String()                                                 ' déclaration de la variable 

        Dim collItemsCollection As New ArrayList
        Dim bRetVal As Boolean = False
        Try
            Dim lviItem As ListViewItem                                          ' déclaration de la variable pour Listview
            Dim sChapitre As StreamReader                                        ' déclaration de la variable pour lire un document
            Dim sEchange As String = ""                                          ' déclaration de la variable et initialise a vide
            If Len(sPath) = 0 Then                                               ' teste si sPath est vide
                sPath = textfile2                                                ' si oui sPath = textfile2
            End If

            sSeperator = "|"                                          ' attribue un séparateur à sSeperator
            sChapitre = New StreamReader(sPath)                       ' variable Ouvre un fichier pour lire un fichier
            If File.Exists(sPath) = True Then                                   ' teste si le fichier existe

                ListView2.View = View.Details                                  ' Dans cette vue, les éléments de la liste s'affiche dans une grille avec des colonnes
                ListView2.GridLines = True                                     ' affiche le quadrillage pour createcolonnes
                ListView2.FullRowSelect = True                                 ' le clic sélectionnera les éléments de la ligne entière pour une liste qui a construit une création en grille

                Do                                                              ' boucle la lecture du fichier 
                    sEchange = sChapitre.ReadLine()                             ' lecture lignes 
                    If Not sEchange Is Nothing Then                             ' teste si pas d'autres lignes
                        sBuffer = sEchange.Split(CChar(sSeperator))             ' recherche des séparateurs et de la ligne
                        lviItem = New ListViewItem(sBuffer)                     ' nouvelles données sont créées avec les sépate
                        ListView2.Items.Add(lviItem)                            ' ajoute un nouvel éléments
                    End If
                Loop Until sEchange Is Nothing                                 ' quitte la boucle à la fin du fichier
                sChapitre.Close()                                              ' ferme le fichier

            End If

            bRetVal = True

        Catch ex As Exception                                                    ' indique s'il y a erreur

        End Try

        Return bRetVal
    End Function

    ''' <summary>
    ''' charge les données du listview 1 gestion questionnaire
    ''' </summary>
    ''' <param name="sPath"></param>
    ''' <param name="sSeperator"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fill_TreeView(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   ByVal Optional sSeperator As String = "|") As Boolean

        ' Same loader as Fill_TreeView5, filling ListView1.
        Dim sBuffer As String()                                                 ' déclaration de la variable 

        Dim collItemsCollection As New ArrayList
        Dim bRetVal As Boolean = False
        Try
            Dim lviItem As ListViewItem                                          ' déclaration de la variable pour Listview
            Dim sChapitre As StreamReader                                        ' déclaration de la variable pour lire un document
            Dim sEchange As String = ""                                          ' déclaration de la variable et initialise a vide
            If Len(sPath) = 0 Then                                               ' teste si sPath est vide
                sPath = textfile1                                                ' si oui sPath = textfile1
            End If

            sSeperator = "|"                                          ' attribue un séparateur à sSeperator
            sChapitre = New StreamReader(sPath)                       ' variable Ouvre un fichier pour lire un fichier
            If File.Exists(sPath) = True Then                                   ' teste si le fichier existe

                ListView1.View = View.Details                                  ' Dans cette vue, les éléments de la liste s'affiche dans une grille avec des colonnes
                ListView1.GridLines = True                                     ' affiche le quadrillage pour createcolonnes
                ListView1.FullRowSelect = True                                 ' le clic sélectionnera les éléments de la ligne entière pour une liste qui a construit une création en grille

                Do                                                              ' boucle la lecture du fichier 
                    sEchange = sChapitre.ReadLine()                             ' lecture lignes 
                    If Not sEchange Is Nothing Then                             ' teste si pas d'autres lignes
                        sBuffer = sEchange.Split(CChar(sSeperator))             ' recherche des séparateurs et de la ligne
                        lviItem = New ListViewItem(sBuffer)                     ' nouvelles données sont créées avec les sépate
                        ListView1.Items.Add(lviItem)                            ' ajoute un nouvel éléments
                    End If
                Loop Until sEchange Is Nothing                                 ' quitte la boucle à la fin du fichier
                sChapitre.Close()                                              ' ferme le fichier

            End If

            bRetVal = True

        Catch ex As Exception                                                    ' indique s'il y a erreur

        End Try

        Return bRetVal
    End Function

    ''' <summary>
    ''' Runs one block per level index, 0 to 4. With no selection (SelectedIndex -1) nothing
    ''' changes. Each block reseeds Rnd from the system timer, draws a new question, starts Timer1
    ''' and hides the feedback from the previous question.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged


        'Faisons les réglages pour choix du 1er niveau
        If NiveauFait.SelectedIndex = 0 Then

            ' Timer ticks are raised on the UI thread, so no tick can run before this handler
            ' returns, and by then Chrono.Text is set.
            Timer1.Start()  ' démarre le compteur
            ' Every level takes its time limit from the same cell, the third field of the first
            ' line of OptionResultat.txt. That line must therefore have at least three fields.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text ' affiche la durée pour réponde

            Dim numbre As Integer
            Randomize()  ' appeler avant le rnd() de l'instruction
            ' numbre runs from 0 to 19 and Nombre2 from 1 to 100, so Nombre1 is always an exact
            ' multiple of Nombre2. For example, Nombre2 = 7 and numbre = 12 give Nombre1 = 84, and
            ' numbre = 0 gives Nombre1 = 0.
            numbre = Int(20 * (Rnd() + 0))  ' le chiffre est obligatoire pour calculer la bonne réponse
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' affiche un nombre au hasard
            ' Nombre2.Text is converted back to a number implicitly, which compiles only with
            ' Option Strict off. It works because Nombre2 was filled with digits on the line
            ' above.
            Nombre1.Text = Nombre2.Text * numbre


            ' ListView5 must hold at least one row. With one row, Count is 1 and i is always
            ' 0. With an empty list, i stays 0 and Items(i) throws.
            i = ListView5.Items.Count  ' compte le nombre d'enregistrement
            i = Int(i * (Rnd() + 0))       ' génère un nombre au hazard

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' The question is column 0 plus three level columns, joined with no separator, so any
            ' spaces between the parts must already be in the file. For SelectedIndex k the
            ' question uses columns 4k+1 to 4k+3 and the answer uses column 4k+4. Level 0 reads
            ' columns 1, 2 and 3 with answer 4, and level 4 reads 17, 18 and 19 with answer 20.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(1).Text & QuestionPasseComposeIndicatif.SubItems(2).Text & QuestionPasseComposeIndicatif.SubItems(3).Text

            ' Holds the expected answer for the drawn question and is overwritten on every new
            ' selection.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(4).Text

            ImageRater.Visible = False      ' modère les binettes
            ImageTrouver.Visible = False    ' modère les binettes

            TexteRater.Visible = False      ' modère textbox mauvaise réponse
            TexteTrouver.Visible = False    ' modère textbox bonne réponse

            TempsFini.Visible = False       ' modère le temps est expiré

            masquer.Visible = False         ' modère la textbox qui contient la réponse caché
            Reponse.Enabled = True          ' active la textbox 
            ' Both buttons start every new question disabled; this handler never enables them.
            BtnOperation.Enabled = False    ' grise le BTN opération a la réponse
            BtnReponse.Enabled = False      ' grise le BTN opération à Opération 
            Chrono.Visible = True           ' modere le chrono
            ' The level list is locked once a question starts, and nothing in this handler enables
            ' it again.
            NiveauFait.Enabled = False      ' grise la possibilité au niveau de bien choisir
            Reste.Visible = False           ' ne rend pas visible la textbox reste
            ReponseOk.Text = ""             '  va vider le contenue de la textbox
            Reponse.Text = ""               '  va vider le contenue de la textbox

        End If

        'Faisons les réglages pour choix du 2ème niveau
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()  ' démarre le compteur
            Chrono.Text = ListView4.Items(0).SubItems(2).Text ' affiche la durée pour réponde

            Randomize()  ' appeler avant le rnd() de l'instruction
            ' Unlike level 0, Nombre1 here does not depend on Nombre2. It runs from 0 to 9999
            ' against a divisor of 1 to 100, so the division need not come out exact.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' affiche un nombre au hasard

            i = ListView5.Items.Count  ' compte le nombre d'enregistrement
            i = Int(i * (Rnd() + 0))       ' génère un nombre au hazard

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(5).Text & QuestionPasseComposeIndicatif.SubItems(6).Text & QuestionPasseComposeIndicatif.SubItems(7).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(8).Text

            ImageRater.Visible = False      ' modère les binettes
            ImageTrouver.Visible = False    ' modère les binettes

            TexteRater.Visible = False      ' modère textbox mauvaise réponse
            TexteTrouver.Visible = False    ' modère textbox bonne réponse

            TempsFini.Visible = False       ' modère le temps est expiré

            Reponse.Enabled = True          ' active la textbox 
            ' Only this level shows and enables Reste; every other level hides it.
            Reste.Visible = True            ' modère la textbox reste
            Reste.Enabled = True            ' active la textbox reste
            masquer.Visible = False         ' modère la textbox qui contient la réponse caché
            ' Levels 1 to 4 make both buttons visible again, while level 0 leaves their Visible
            ' state as it finds it.
            BtnOperation.Visible = True     ' réaffiche le bouton Opération
            BtnReponse.Visible = True       ' réaffiche le bouton réponse libre
            BtnOperation.Enabled = False    ' grise le BTN opération a la réponse
            BtnReponse.Enabled = False      ' grise le BTN opération à Opération 
            Chrono.Visible = True           ' modere le chrono
            NiveauFait.Enabled = False      ' grise la possibilité au niveau de bien choisir
            ReponseOk.Text = ""             '  va vider le contenue de la textbox
            Reponse.Text = ""               '  va vider le contenue de la textbox

        End If

        'Faisons les réglages pour choix du 3ème niveau
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()  ' démarre le compteur
            Chrono.Text = ListView4.Items(0).SubItems(2).Text ' affiche la durée pour réponde

            Randomize()  ' appeler avant le rnd() de l'instruction
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' affiche un nombre au hasard

            i = ListView5.Items.Count  ' compte le nombre d'enregistrement
            i = Int(i * (Rnd() + 0))       ' génère un nombre au hazard

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(9).Text & QuestionPasseComposeIndicatif.SubItems(10).Text & QuestionPasseComposeIndicatif.SubItems(11).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(12).Text

            ImageRater.Visible = False      ' modère les binettes
            ImageTrouver.Visible = False    ' modère les binettes

            TexteRater.Visible = False      ' modère textbox mauvaise réponse
            TexteTrouver.Visible = False    ' modère textbox bonne réponse

            TempsFini.Visible = False       ' modère le temps est expiré

            Reponse.Enabled = True          ' active la textbox 
            Reste.Visible = False            ' modère la textbox reste
            masquer.Visible = False         ' modère la textbox qui contient la réponse caché
            BtnOperation.Visible = True     ' réaffiche le bouton Opération
            BtnReponse.Visible = True       ' réaffiche le bouton réponse libre
            BtnOperation.Enabled = False    ' grise le BTN opération a la réponse
            BtnReponse.Enabled = False      ' grise le BTN opération à Opération 
            Chrono.Visible = True           ' modere le chrono
            NiveauFait.Enabled = False      ' grise la possibilité au niveau de bien choisir
            ReponseOk.Text = ""             '  va vider le contenue de la textbox
            Reponse.Text = ""               '  va vider le contenue de la textbox

        End If

        'Faisons les réglages pour choix du 4ème niveau
        If NiveauFait.SelectedIndex = 3 Then

            Timer1.Start()  ' démarre le compteur
            Chrono.Text = ListView4.Items(0).SubItems(2).Text ' affiche la durée pour réponde

            Randomize()  ' appeler avant le rnd() de l'instruction
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' affiche un nombre au hasard

            i = ListView5.Items.Count  ' compte le nombre d'enregistrement
            i = Int(i * (Rnd() + 0))       ' génère un nombre au hazard

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(13).Text & QuestionPasseComposeIndicatif.SubItems(14).Text & QuestionPasseComposeIndicatif.SubItems(15).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(16).Text

            ImageRater.Visible = False      ' modère les binettes
            ImageTrouver.Visible = False    ' modère les binettes

            TexteRater.Visible = False      ' modère textbox mauvaise réponse
            TexteTrouver.Visible = False    ' modère textbox bonne réponse

            TempsFini.Visible = False       ' modère le temps est expiré

            Reponse.Enabled = True          ' active la textbox 
            Reste.Visible = False            ' modère la textbox reste
            masquer.Visible = False         ' modère la textbox qui contient la réponse caché
            BtnOperation.Visible = True     ' réaffiche le bouton Opération
            BtnReponse.Visible = True       ' réaffiche le bouton réponse libre
            BtnOperation.Enabled = False    ' grise le BTN opération a la réponse
            BtnReponse.Enabled = False      ' grise le BTN opération à Opération 
            Chrono.Visible = True           ' modere le chrono
            NiveauFait.Enabled = False      ' grise la possibilité au niveau de bien choisir
            ReponseOk.Text = ""             '  va vider le contenue de la textbox
            Reponse.Text = ""               '  va vider le contenue de la textbox

        End If

        'Faisons les réglages pour choix du 5ème niveau
        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()  ' démarre le compteur
            Chrono.Text = ListView4.Items(0).SubItems(2).Text ' affiche la durée pour réponde

            Randomize()  ' appeler avant le rnd() de l'instruction
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' affiche un nombre au hasard

            i = ListView5.Items.Count  ' compte le nombre d'enregistrement
            i = Int(i * (Rnd() + 0))       ' génère un nombre au hazard

            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Column 20 is the highest index read anywhere, which is what sets the 21-field
            ' minimum per line.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(17).Text & QuestionPasseComposeIndicatif.SubItems(18).Text & QuestionPasseComposeIndicatif.SubItems(19).Text

            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(20).Text

            ImageRater.Visible = False      ' modère les binettes
            ImageTrouver.Visible = False    ' modère les binettes

            TexteRater.Visible = False      ' modère textbox mauvaise réponse
            TexteTrouver.Visible = False    ' modère textbox bonne réponse

            TempsFini.Visible = False       ' modère le temps est expiré

            Reponse.Enabled = True          ' active la textbox 
            Reste.Visible = False            ' modère la textbox reste
            masquer.Visible = False         ' modère la textbox qui contient la réponse caché
            BtnOperation.Visible = True     ' réaffiche le bouton Opération
            BtnReponse.Visible = True       ' réaffiche le bouton réponse libre
            BtnOperation.Enabled = False    ' grise le BTN opération a la réponse
            BtnReponse.Enabled = False      ' grise le BTN opération à Opération 
            Chrono.Visible = True           ' modere le chrono
            NiveauFait.Enabled = False      ' grise la possibilité au niveau de bien choisir
            ReponseOk.Text = ""             '  va vider le contenue de la textbox
            Reponse.Text = ""               '  va vider le contenue de la textbox

        End If

    End Sub


End Class
