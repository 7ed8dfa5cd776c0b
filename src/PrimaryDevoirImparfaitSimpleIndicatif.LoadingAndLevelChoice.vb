Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices

Partial Public Class PrimaryDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    'Déclaration des variables 

    ''' <summary>
    ''' Shared between Load and the category handler; Load relies on its default value 0.
    ''' </summary>
    Dim i As Integer 'compteur de la boucle
    ''' <summary>
    ''' Fills the five list views from pipe-separated files before anything reads them. The reads
    ''' further down assume row 1 of ListView2, row 8 of ListView3 and row 0 of ListView5 exist; a
    ''' shorter file makes Load throw.
    ''' </summary>
    Private Sub PrimaryDevoirImparfaitSimpleIndicatif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Définit le nom du formulaire comme étant le nom de l'exécutable 
        Me.Text = My.Application.Info.AssemblyName

        ' These calls must come before the Items(...) reads below. Each one returns False on any
        ' exception instead of raising it, so an unreadable file surfaces later as an index error.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|") ' on va chercher le chemin ou deux autre chemin pour ouvrir les autre formulaire 
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") ' on va chercher le chemin ou deux autre chemin pour ouvrir les autre formulaire 
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|") ' on va chercher le chemin ou deux autre chemin pour ouvrir les autre formulaire 
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|") ' on va chercher le chemin ou deux autre chemin pour ouvrir les autre formulaire 
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionImparfaitSimpleIndicatif.txt", "|") ' on va chercher le chemin ou deux autre chemin pour ouvrir les autre formulaire 
        '///////////////////////////////////////////////////////
        'importations des options dans la liste deroulante

        Me.NiveauFait.Items.Add("Auxiliaire être")
        Me.NiveauFait.Items.Add("Auxiliaire avoir")
        Me.NiveauFait.Items.Add("Verbe du premier groupe")
        Me.NiveauFait.Items.Add("Verbe du deuxième groupe")
        Me.NiveauFait.Items.Add("Verbe du troisième groupe")
        ' Start state: feedback hidden, answer box and buttons disabled, and masquer shown until a
        ' category is picked.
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
        ' Now is converted to text with the current culture's date and time format.
        DateDuJour.Text = Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt must have at least two lines; the subject is the first field of the second
        ' line.
        MatiereFait.Text = ListView2.Items(1).SubItems.Item(0).Text
        ' Lecon.txt must have at least nine lines, and the ninth line needs a second field.
        LessonFait.Text = ListView3.Items(8).SubItems.Item(1).Text

        ' i is still 0 here, so this takes the first question row. It is replaced as soon as a
        ' category is chosen.
        QuestionImparfaitSimpleIndicatif = ListView5.Items.Item(i)

    End Sub

   ''' <summary>
   ''' Appends one ListView1 row per line of the file, split on "|". Field 0 becomes the item text
   ''' and the rest become subitems. An empty sPath falls back to textfile1. sSeperator is
   ''' overwritten with "|", so the argument has no effect. Returns True only when no exception
   ''' occurred. Rows are appended, not cleared, so a second call duplicates them.
   ''' </summary>
   Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
       Dim aData As String()
       Dim aReader As StreamReader
       Dim aHolder As ArrayList = New ArrayList()
       Dim sLine As String
       Dim aItem As ListViewItem
       Dim aSubItem As ListViewItem.ListViewSubItem
       Dim successful As Boolean = False

       Try
          sLine = ""
           'pendant l'ouverture du flux...
          If Len(sPath) = 0 Then sPath = textfile1

           'si le ficher existe...
          sSeperator = "|"
          ' The reader is opened before the existence check, so a missing file throws here and
          ' lands in Catch with successful still False. The Exists branch therefore runs only for
          ' a file that opened.
          aReader = New StreamReader(sPath)
          If System.IO.File.Exists(sPath) Then
              ListView1.View = View.Details
              ListView1.GridLines = True
              ListView1.FullRowSelect = True
              'alors pendant l'execution...
              Do
                  'on lit le fichier une ligne à la fois
                  sLine = aReader.ReadLine
                  'puis si la ligne n'est pas vide alors
                  If Not sLine Is Nothing Then
                      'extraire tout les champs avec le séparateur
                      aData = sLine.Split(sSeperator)
                      'create a new listview item
                      aItem = New ListViewItem(aData)
                      'add the item to the list view
                      ListView1.Items.Add(aItem)
                  End If
                  ' pendant que les lignes ne soient vride.
              Loop While Not sLine Is Nothing
              'fermer le flux une fois fini.
              aReader.Close()
          End If
           'creation du listview fini
          successful = True
       Catch ex As Exception
           'echec de la creation du listview'
       End Try

       Return (successful)

   End Function
   ''' <summary>
   ''' Same reading rules as Fill_TreeView, filling ListView2 from Matiere.txt, with textfile2 as
   ''' the fallback path.
   ''' </summary>
   Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
       Dim aData As String()
       Dim aReader As StreamReader
       Dim aHolder As ArrayList = New ArrayList()
       Dim sLine As String
       Dim aItem As ListViewItem
       Dim aSubItem As ListViewItem.ListViewSubItem
       Dim successful As Boolean = False
       
       Try
           sLine = ""
           'pendant l'ouverture du flux...
           If Len(sPath) = 0 Then sPath = textfile2

           'si le ficher existe...
           sSeperator = "|"
           aReader = New StreamReader(sPath)
           If System.IO.File.Exists(sPath) Then
               ListView2.View = View.Details
               ListView2.GridLines = True
               ListView2.FullRowSelect = True
               'alors pendant l'execution...
               Do
                   'on lit le fichier une ligne à la fois
                   sLine = aReader.ReadLine
                   'puis si la ligne n'est pas vide alors
                   If Not sLine Is Nothing Then
                       'extraire tout les champs avec le séparateur
                       aData = sLine.Split(sSeperator)
                       'create a new listview item
                       aItem = New ListViewItem(aData)
                       'add the item to the list view
                       ListView2.Items.Add(aItem)
                   End If
                   ' pendant que les lignes ne soient vride.
               Loop While Not sLine Is Nothing
               'fermer le flux une fois fini.
               aReader.Close()
           End If
           'creation du listview fini
           successful = True
       Catch ex As Exception
           'echec de la creation du listview'
       End Try

       Return (successful)

   End Function
   ''' <summary>
   ''' Same reading rules as Fill_TreeView, filling ListView3 from Lecon.txt, with textfile3 as the
   ''' fallback path.
   ''' </summary>
   Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
       Dim aData As String()
       Dim aReader As StreamReader
       Dim aHolder As ArrayList = New ArrayList()
       Dim sLine As String
       Dim aItem As ListViewItem
       Dim aSubItem As ListViewItem.ListViewSubItem
       Dim successful As Boolean = False
       
       Try
           sLine = ""
           'pendant l'ouverture du flux...
           If Len(sPath) = 0 Then sPath = textfile3

           'si le ficher existe...
           sSeperator = "|"
           aReader = New StreamReader(sPath)
           If System.IO.File.Exists(sPath) Then
               ListView3.View = View.Details
               ListView3.GridLines = True
               ListView3.FullRowSelect = True
               'alors pendant l'execution...
               Do
                   'on lit le fichier une ligne à la fois
                   sLine = aReader.ReadLine
                   'puis si la ligne n'est pas vide alors
                   If Not sLine Is Nothing Then
                       'extraire tout les champs avec le séparateur
                       aData = sLine.Split(sSeperator)
                       'create a new listview item
                       aItem = New ListViewItem(aData)
                       'add the item to the list view
                       ListView3.Items.Add(aItem)
                   End If
                   ' pendant que les lignes ne soient vride.
               Loop While Not sLine Is Nothing
               'fermer le flux une fois fini.
               aReader.Close()
           End If
           'creation du listview fini
           successful = True
       Catch ex As Exception
           'echec de la creation du listview'
       End Try

       Return (successful)

   End Function
   ''' <summary>
   ''' Same reading rules as Fill_TreeView, filling ListView4. Every category branch takes its timer
   ''' start value from the third field of its first row.
   ''' </summary>
   Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
       Dim aData As String()
       Dim aReader As StreamReader
       Dim aHolder As ArrayList = New ArrayList()
       Dim sLine As String
       Dim aItem As ListViewItem
       Dim aSubItem As ListViewItem.ListViewSubItem
       Dim successful As Boolean = False

       Try
           sLine = ""
           'pendant l'ouverture du flux...
           If Len(sPath) = 0 Then sPath = textfile4

           'si le ficher existe...
           sSeperator = "|"
           aReader = New StreamReader(sPath)
           If System.IO.File.Exists(sPath) Then
               ListView4.View = View.Details
               ListView4.GridLines = True
               ListView4.FullRowSelect = True
               'alors pendant l'execution...
               Do
                   'on lit le fichier une ligne à la fois
                   sLine = aReader.ReadLine
                   'puis si la ligne n'est pas vide alors
                   If Not sLine Is Nothing Then
                       'extraire tout les champs avec le séparateur
                       aData = sLine.Split(sSeperator)
                       'create a new listview item
                       aItem = New ListViewItem(aData)
                       'add the item to the list view
                       ListView4.Items.Add(aItem)
                   End If
                   ' pendant que les lignes ne soient vride.
               Loop While Not sLine Is Nothing
               'fermer le flux une fois fini.
               aReader.Close()
           End If
           'creation du listview fini
           successful = True
       Catch ex As Exception
           'echec de la creation du listview'
       End Try

       Return (successful)

   End Function
   ''' <summary>
   ''' Each line of the question file is one question. The category handler reads fields 0 to 20 of
   ''' the chosen row, so every line needs at least 21 "|"-separated fields, or selecting a category
   ''' throws.
   ''' </summary>
   Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
       Dim aData As String()
       Dim aReader As StreamReader
       Dim aHolder As ArrayList = New ArrayList()
       Dim sLine As String
       Dim aItem As ListViewItem
       Dim aSubItem As ListViewItem.ListViewSubItem
       Dim successful As Boolean = False

       Try
           sLine = ""
           'pendant l'ouverture du flux...
           If Len(sPath) = 0 Then sPath = textfile5

           'si le ficher existe...
           sSeperator = "|"
           aReader = New StreamReader(sPath)
           If System.IO.File.Exists(sPath) Then
               ListView5.View = View.Details
               ListView5.GridLines = True
               ListView5.FullRowSelect = True
               'alors pendant l'execution...
               Do
                   'on lit le fichier une ligne à la fois
                   sLine = aReader.ReadLine
                   'puis si la ligne n'est pas vide alors
                   If Not sLine Is Nothing Then
                       'extraire tout les champs avec le séparateur
                       aData = sLine.Split(sSeperator)
                       'create a new listview item
                       aItem = New ListViewItem(aData)
                       'add the item to the list view
                       ListView5.Items.Add(aItem)
                   End If
                   ' pendant que les lignes ne soient vride.
               Loop While Not sLine Is Nothing
               'fermer le flux une fois fini.
               aReader.Close()
           End If
           'creation du listview fini
           successful = True
       Catch ex As Exception
           'echec de la creation du listview'
       End Try

       Return (successful)

   End Function
   ''' <summary>
   ''' Runs on each category pick. The chosen branch starts Timer1, picks a random question row,
   ''' builds the question from field 0 plus three fields for that category, and keeps the expected
   ''' answer in Tampon1Ok. If QuestionImparfaitSimpleIndicatif.txt loaded no rows, i stays 0 and
   ''' the item lookup throws.
   ''' </summary>
   Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
       '/////LES AUXILIAIRES
       'AVEC ÊTRE

       If NiveauFait.SelectedIndex = 0 Then 'si l'utilisation selectionne le premier donc l'index 0 est choisi alors..
           ' Auxiliaire être: the question uses fields 1 to 3 and the answer is field 4.
           Timer1.Start() 'on arme le chrono
           ' OptionResultat.txt's first line needs at least three fields, or this throws after
           ' Timer1 has already started.
           Chrono.Text = ListView4.Items(0).SubItems(2).Text
           Dim Nombre11, Tamp As Integer 'on crée un entier pour les nombre

           ' Randomize seeds Rnd from the system timer, so the sequence differs between runs.
           Randomize() 'l'aleatoire est rafraichie 
           ' Rnd is in [0,1), so Nombre11 runs 0 to 19 and Nombre2 runs 1 to 100. Nombre1 is their
           ' product, so it always divides evenly by Nombre2. For example, Rnd 0.5 gives 10, Rnd
           ' 0.42 gives 43, and Nombre1 is 430.
           Nombre11 = Int(20 * (Rnd() + 0)) 'on crée denombrement aleatoire allant de "0" à "uu" plus "0"
           Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'on crée dnombrement aleatoire allant de "0" à "uu" plus "0"
           ' Nombre2.Text is a string; VB converts it to a number for the multiplication and back
           ' to text for the assignment.
           Nombre1.Text = Nombre2.Text * Nombre11
           'importe les nombre dans le premier et le deuxieme textbox.
           'on initialise un la variable "max" à  la taille (ou au nombre d'élement)
           'de la liste principale; le tirage donne un indice de 0 à taille - 1 car un tableau commence + 0
           i = ListView5.Items.Count
           'on crée une variable aléatoire

           i = Int(i * (Rnd() + 0))
           'la variable QuestionImparfaitSimpleIndicatif prend des valeurs aléatoires 
           QuestionImparfaitSimpleIndicatif = ListView5.Items.Item(i)

           'On affiche la question en cours
          OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(0).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(1).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(2).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(3).Text
          ' The question text joins the fields with no separator, so the file must carry its own
          ' spaces. The answer goes to Tampon1Ok, and both answer boxes are cleared so nothing
          ' from the previous question remains.
          Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(4).Text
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
           ' NiveauFait is locked so the category cannot change while this question and its timer
           ' are running.
           NiveauFait.Enabled = False
           Reste.Visible = False
           ReponseOk.Text = ""
           Reponse.Text = ""
       End If
       'AVEC AVOIR
       If NiveauFait.SelectedIndex = 1 Then 'si l'utilisateur selectionne le deuxieme donc l'index 1 est choisi alors..
           ' Auxiliaire avoir: the question uses fields 5 to 7 and the answer is field 8.
           Timer1.Start() 'on arme le chrono
           Chrono.Text = ListView4.Items(0).SubItems(2).Text
           Dim Tamp As Integer 'on crée un entier pour les nombre

           Randomize() 'l'aleatoire est rafraichie 
           ' Nombre1 runs 0 to 9999 and Nombre2 runs 1 to 100. Unlike the être branch, they are
           ' drawn independently, so Nombre1 need not be a multiple of Nombre2.
           Nombre1.Text = Int(10000 * (Rnd() + 0)) 'on crée denombrement aleatoire allant de "0" à "uu" plus "0"
           Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'on crée dnombrement aleatoire allant de "0" à "uu" plus "0"

           'importe les nombre dans le premier et le deuxieme textbox.
           'on initialise un la variable "max" à  la taille (ou au nombre d'élement)
           'de la liste principale; le tirage donne un indice de 0 à taille - 1 car un tableau commence + 0
           i = ListView5.Items.Count
           'on crée une variable aléatoire

           i = Int(i * (Rnd() + 0))
           'la variable QuestionImparfaitSimpleIndicatif prend des valeurs aléatoires 
           QuestionImparfaitSimpleIndicatif = ListView5.Items.Item(i)
           'On affiche la question en cours
          OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(0).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(5).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(6).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(7).Text
          Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(8).Text
          ImageRater.Visible = False
          ImageTrouver.Visible = False
          TexteRater.Visible = False
          TexteTrouver.Visible = False
          TempsFini.Visible = False
           Reponse.Enabled = True
           ' Reste is shown and enabled only in this branch; every other branch hides it.
           Reste.Visible = True
           Reste.Enabled = True
           masquer.Visible = False
           ' Load only disabled the two buttons; this makes them visible again while keeping them
           ' disabled.
           BtnOperation.Visible = True
           BtnReponse.Visible = True
           BtnOperation.Enabled = False
           BtnReponse.Enabled = False
           Chrono.Visible = True
           NiveauFait.Enabled = False
           ReponseOk.Text = ""
           Reponse.Text = ""
       End If
       '//////////LES PREMIER GROUPE 
       If NiveauFait.SelectedIndex = 2 Then 'si l'utilisateur selectionne le troisieme donc l'index 2 est choisi alors..
           ' Premier groupe: the question uses fields 9 to 11.
           Timer1.Start() 'on arme le chrono
           Chrono.Text = ListView4.Items(0).SubItems(2).Text
           Dim Tamp As Integer 'on crée un entier pour les nombre

           Randomize() 'l'aleatoire est rafraichie 
           Nombre1.Text = Int(10000 * (Rnd() + 0)) 'on crée denombrement aleatoire allant de "0" à "uu" plus "0"
           Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'on crée dnombrement aleatoire allant de "0" à "uu" plus "0"

           'importe les nombre dans le premier et le deuxieme textbox.
           'on initialise un la variable "max" à  la taille (ou au nombre d'élement)
           'de la liste principale; le tirage donne un indice de 0 à taille - 1 car un tableau commence + 0
           i = ListView5.Items.Count
           'on crée une variable aléatoire

           i = Int(i * (Rnd() + 0))
           'la variable QuestionImparfaitSimpleIndicatif prend des valeurs aléatoires 
           QuestionImparfaitSimpleIndicatif = ListView5.Items.Item(i)
           'On affiche la question en cours
          OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(0).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(9).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(10).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(11).Text
          ' Field 12 is the expected answer for the premier groupe.
          Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(12).Text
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
           BtnOperation.Enabled = False
           BtnReponse.Enabled = False
           Chrono.Visible = True
           NiveauFait.Enabled = False
           ReponseOk.Text = ""
           Reponse.Text = ""
       End If
       '//////////LE DEUXIEME GROUPE 
       If NiveauFait.SelectedIndex = 3 Then 'si l'utilisateur selectionne le quatrieme donc l'index 3 est choisi alors..
           ' Deuxième groupe: the question uses fields 13 to 15.
           Timer1.Start() 'on arme le chrono
           Chrono.Text = ListView4.Items(0).SubItems(2).Text
           Dim Tamp As Integer 'on crée un entier pour les nombre

           Randomize() 'l'aleatoire est rafraichie 
           Nombre1.Text = Int(10000 * (Rnd() + 0)) 'on crée denombrement aleatoire allant de "0" à "uu" plus "0"
           Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'on crée dnombrement aleatoire allant de "0" à "uu" plus "0"

           'importe les nombre dans le premier et le deuxieme textbox.
           'on initialise un la variable "max" à  la taille (ou au nombre d'élement)
           'de la liste principale; le tirage donne un indice de 0 à taille - 1 car un tableau commence + 0
           i = ListView5.Items.Count
           'on crée une variable aléatoire

           i = Int(i * (Rnd() + 0))
           'la variable QuestionImparfaitSimpleIndicatif prend des valeurs aléatoires 
           QuestionImparfaitSimpleIndicatif = ListView5.Items.Item(i)
           'On affiche la question en cours
          OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(0).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(13).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(14).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(15).Text
          ' Field 16 is the expected answer for the deuxième groupe.
          Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(16).Text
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
           BtnOperation.Enabled = False
           BtnReponse.Enabled = False
           Chrono.Visible = True
           NiveauFait.Enabled = False
           ReponseOk.Text = ""
           Reponse.Text = ""
       End If
       '//////////LE TROISIEME GROUPE 
       If NiveauFait.SelectedIndex = 4 Then 'si l'utilisateur selectionne le cinquieme donc l'index 4 est choisi alors..
           ' Troisième groupe: the question uses fields 17 to 19, the last ones the handler reads.
           Timer1.Start() 'on arme le chrono
           Chrono.Text = ListView4.Items(0).SubItems(2).Text
           Dim Tamp As Integer 'on crée un entier pour les nombre

           Randomize() 'l'aleatoire est rafraichie 
           Nombre1.Text = Int(10000 * (Rnd() + 0)) 'on crée denombrement aleatoire allant de "0" à "uu" plus "0"
           Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'on crée dnombrement aleatoire allant de "0" à "uu" plus "0"

           'importe les nombre dans le premier et le deuxieme textbox.
           'on initialise un la variable "max" à  la taille (ou au nombre d'élement)
           'de la liste principale; le tirage donne un indice de 0 à taille - 1 car un tableau commence + 0
           i = ListView5.Items.Count
           'on crée une variable aléatoire

           i = Int(i * (Rnd() + 0))
           'la variable QuestionImparfaitSimpleIndicatif prend des valeurs aléatoires 
           QuestionImparfaitSimpleIndicatif = ListView5.Items.Item(i)
           'On affiche la question en cours
          OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(0).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(17).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(18).Text + QuestionImparfaitSimpleIndicatif.SubItems.Item(19).Text
          ' Field 20 is the expected answer, which is why every question line needs at least 21
          ' fields.
          Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems.Item(20).Text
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
           BtnOperation.Enabled = False
           BtnReponse.Enabled = False
           Chrono.Visible = True
           NiveauFait.Enabled = False
           ReponseOk.Text = ""
           Reponse.Text = ""
       End If

   End Sub
End Class
