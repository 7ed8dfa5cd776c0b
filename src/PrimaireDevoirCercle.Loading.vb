Imports System.IO
Partial Public Class PrimaireDevoirCercle
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' y and r pick the rows of ListView6 and ListView15 that Load keeps in QuestionCercle and Nom.
    ''' As Integer fields they are 0 unless set before Load.
    ''' </summary>
    Dim y, r As Integer
    Dim surface As Double


    ''' <summary>
    ''' Order matters here. All the files are loaded first because the last block of this handler
    ''' indexes into ListView2, ListView3, ListView6 and ListView15. An index that is out of range
    ''' throws there, and the statements after it do not run.
    ''' </summary>
    Private Sub PrimaireDevoirCercle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill_TreeView call appends rows and reports failure through a False result, which
        ' is not checked here. A missing or unreadable file therefore shows up as an empty list,
        ' and later as an index error at the end of this handler; Matiere.txt and Lecon.txt
        ' also show the error in a message first.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        'Choix du niveau de calcul
        NiveauFait.Items.Add("Calcule du Diamètre")
        ' The order of these three Add calls fixes each level's index in NiveauFait: diameter 0,
        ' circumference 1, area 2.
        NiveauFait.Items.Add("Circonférence")
        NiveauFait.Items.Add("surface")
        'Affichage des feuillets
        ImageRater.Visible = False
        ' The answer controls start hidden or disabled and only masquer is shown. Nothing in this
        ' handler turns them back on.
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False
        'Affichage des choix par défaut dans des combobox
        DateDuJour.Text = CStr(System.DateTime.Now)
        ' CStr on the Date in the line above formats with the current culture and drops the time
        ' part at exactly midnight. The login text is copied once, so later changes to Login.Text
        ' do not reach this label.
        NomUtilisateur.Text = Identification.Login.Text
        ' SubItems(0) is the item's own text, which is the field before the first "|" on the first
        ' line of Matiere.txt. An empty file makes Items(0) throw.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Items(9) is the tenth line of Lecon.txt, so that file needs at least ten lines, blank
        ' lines included. With fewer lines this throws, and QuestionCercle and Nom are never set.
        LessonFait.Text = ListView3.Items(9).SubItems(0).Text
        ' ListView6 holds QuestionCercle.txt and ListView15 holds Nom.txt, and y and r must be
        ' below their row counts.
        QuestionCercle = ListView6.Items(y)
        Nom = ListView15.Items(r)

    End Sub

    'Charger les questions du Devoir de Mathématique se trouvant dans le Questionnaire

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView1, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        ' Reads sPath line by line and appends one row per line to ListView1. The list is never
        ' cleared, so calling this twice duplicates every row. Returns True only when the whole
        ' file was read.
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        ' The reader is opened before the File.Exists test below, so a missing file throws from
        ' the StreamReader constructor rather than skipping the block. The empty Catch then
        ' returns False with ListView1 unchanged. A failure partway through leaves the rows
        ' already added in place.
        Try
            'Initialisation des variables
            ss = ""
            ' Len returns 0 for Nothing as well as for "", so both fall back to textfile1. If that
            ' is empty too, the constructor throws and the result is False.
            If Len(sPath) = 0 Then sPath = CStr(textfile1) 'Le Path ou chemin contient le fichier
            ' The caller's separator is always replaced, so rows split on "|" whatever is passed.
            ' Split takes Char here, and the String converts to its first character only.
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView1 pour recevoir les lignes du fichier
                ListView1.View = View.Details 'Créer des colonnes 
                ListView1.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView1.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                ' ReadLine returns Nothing at end of file, which ends the loop. A final line break
                ' adds no extra row. A blank line in the middle becomes a row with empty text and
                ' shifts every later index by one.
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    ' Example: the line "a|b||c" splits into four fields, giving item text "a" and
                    ' SubItems "a", "b", "", "c", since SubItems(0) is the item text itself. A
                    ' line with no "|" gives a one-field row.
                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView1
                        ListView1.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                ' Only reached after the whole file was read; on an exception this line is
                ' skipped.
                SR.Close()

            End If
            ' The function result defaults to False and this is its only assignment, so any
            ' exception above leaves it False.
            fill_TreeView = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView2, with textfile2 as fallback. Load passes
    ''' Matiere.txt and then needs at least one row here.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView2, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile2) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView2 pour recevoir les lignes du fichier
                ListView2.View = View.Details 'Créer des colonnes 
                ListView2.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView2.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView2
                        ListView2.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView2 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView3, with textfile3 as fallback. Load passes
    ''' Lecon.txt and reads row 9, so ten lines are required.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView3, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile3) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView3 pour recevoir les lignes du fichier
                ListView3.View = View.Details 'Créer des colonnes 
                ListView3.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView3.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView3
                        ListView3.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView3 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView4, with textfile4 as fallback. Load passes
    ''' OptionResultat.txt.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView4, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile4) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView4 pour recevoir les lignes du fichier
                ListView4.View = View.Details 'Créer des colonnes 
                ListView4.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView4.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView4
                        ListView4.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView4 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView5, with textfile5 as fallback. Load passes
    ''' QuestionRectangle.txt.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView5, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile5) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView5 pour recevoir les lignes du fichier
                ListView5.View = View.Details 'Créer des colonnes 
                ListView5.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView5.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView5
                        ListView5.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView5 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView6, with textfile6 as fallback. Load passes
    ''' QuestionCercle.txt and takes row y from it.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView6, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile6) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView6 pour recevoir les lignes du fichier
                ListView6.View = View.Details 'Créer des colonnes 
                ListView6.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView6.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView6
                        ListView6.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView6 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView7, with textfile7 as fallback. Load passes
    ''' QuestionTrapeze.txt.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView7, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile7) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView7 pour recevoir les lignes du fichier
                ListView7.View = View.Details 'Créer des colonnes 
                ListView7.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView7.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView7
                        ListView7.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView7 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView8, with textfile8 as fallback. Load passes
    ''' QuestionPave.txt.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView8, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile8) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView8 pour recevoir les lignes du fichier
                ListView8.View = View.Details 'Créer des colonnes 
                ListView8.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView8.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView8
                        ListView8.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView8 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView9, with textfile9 as fallback. Load passes
    ''' QuestionLosange.txt.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView9, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile9) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView9 pour recevoir les lignes du fichier
                ListView9.View = View.Details 'Créer des colonnes 
                ListView9.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView9.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView9
                        ListView9.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView9 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView10, with textfile10 as fallback. Load
    ''' passes QuestionTriangle.txt.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView10, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile10) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView10 pour recevoir les lignes du fichier
                ListView10.View = View.Details 'Créer des colonnes 
                ListView10.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView10.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView10
                        ListView10.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView10 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView11, with textfile11 as fallback. Load
    ''' passes QuestionSphere.txt.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView11, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile11) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView11 pour recevoir les lignes du fichier
                ListView11.View = View.Details 'Créer des colonnes 
                ListView11.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView11.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView11
                        ListView11.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView11 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView12, with textfile12 as fallback. Load
    ''' passes QuestionCylindre.txt.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView12, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile12) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView12 pour recevoir les lignes du fichier
                ListView12.View = View.Details 'Créer des colonnes 
                ListView12.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView12.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView12
                        ListView12.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView12 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView13, with textfile13 as fallback. Load
    ''' passes QuestionChamp.txt.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView13, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile13) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView13 pour recevoir les lignes du fichier
                ListView13.View = View.Details 'Créer des colonnes 
                ListView13.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView13.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView13
                        ListView13.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView13 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView14, with textfile14 as fallback. Load
    ''' passes QuestionCommerce.txt.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView14, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile14) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView14 pour recevoir les lignes du fichier
                ListView14.View = View.Details 'Créer des colonnes 
                ListView14.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView14.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView14
                        ListView14.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView14 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView15, with textfile15 as fallback. Load
    ''' passes Nom.txt and takes row r from it.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView15, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile15) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView15 pour recevoir les lignes du fichier
                ListView15.View = View.Details 'Créer des colonnes 
                ListView15.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView15.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView15
                        ListView15.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView15 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reading rules as Fill_TreeView, into ListView16, with textfile16 as fallback.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Cette fonction lit le fichier sPath et charge ses lignes dans le ListView16, elle retourne Vrai si tout a bien marché sinon Faux
        Dim MonTableau() As String 'Stock les sous chaines
        Dim MaListe = New ArrayList
        Dim MaNewtitle As ListViewItem 'Représente un seul element d'un controle List View
        Dim SR As StreamReader 'Permet de lire dans un fichier
        Dim ss As String 'Contient la chaine de caractere lu dans le fichier
        Try
            'Initialisation des variables
            ss = ""
            If Len(sPath) = 0 Then sPath = CStr(textfile16) 'Le Path ou chemin contient le fichier
            sSeperator = "|" 'Le serpateur separe les chaine de carcatéres stocker dans le fichier
            'sPath sera passer dans la procédure de l'objet StreamReader
            SR = New StreamReader(sPath)
            'Si le Fichier sPath existe
            If System.IO.File.Exists(sPath) Then
                'Préparation du ListView16 pour recevoir les lignes du fichier
                ListView16.View = View.Details 'Créer des colonnes 
                ListView16.GridLines = True 'Dessine des lignes de grille autour de chaque ligne et chaque cellule dans la vue.
                ListView16.FullRowSelect = True 'La ligne sélectionnée comprend tous les sous-éléments
                Do
                    'Lecture des chaines de carcateres contenu dans le fichier
                    ss = SR.ReadLine

                    If Not ss Is Nothing Then
                        'Separation des chaines de carcateres avec le "Séparateur" | 
                        MonTableau = ss.Split(sSeperator)
                        'Charger la ligne contenue dans MonTableau dans le listViewitem 
                        MaNewtitle = New ListViewItem(MonTableau)
                        'Ajouter la ligne contenue dans MaNewTitle dans le ListView16
                        ListView16.Items.Add(MaNewtitle)

                    End If
                Loop While Not ss Is Nothing 'Boucler temps qu'il y a des chaines de carcateres dans le fichier
                SR.Close()

            End If
            fill_TreeView16 = True 'Retourner si le programme a bien marcher
        Catch ex As Exception
        End Try
    End Function
End Class
