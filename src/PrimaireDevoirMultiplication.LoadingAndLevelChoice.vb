Option Explicit On
Imports System.IO
Partial Public Class PrimaireDevoirMultiplication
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
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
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

#Region "DECLARATION DES VARIABLES *"
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer

#End Region ' FIN DE DECLARATION DES VARIABLES

#Region "FILL_TREEVIEW " '
    ''' <summary>
    ''' Loads one pipe-separated text file into ListView10, one row per line. The first field
    ''' becomes the item text and the rest become its sub-items. Returns True when opening and
    ''' reading raised no exception. Any exception is caught and shows up only as False.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE 2 A 10 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            ' textfile10 is used only when the caller passes an empty path, because the default
            ' path is not empty. A path starting with a backslash is rooted at the current drive.
            If Len(sPath) = 0 Then sPath = textfile10
            ' Any separator passed in is replaced by a pipe, so the second parameter has no effect
            ' on the split.
            sSeperator = "|"
            ' A missing file makes this constructor throw, so the function returns False and the
            ' list is left unchanged.
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView10.View = System.Windows.Forms.View.Details ' SELECTION
                ListView10.GridLines = True ' GRILLE DE SELECTION 
                ListView10.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    ' ReadLine returns Nothing only at end of file. An empty line gives an empty
                    ' string and still adds a row with one empty field.
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Split keeps empty fields, so "a||b" gives three fields with an empty
                        ' middle one. A line without a pipe becomes a single-field row.
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ' Rows are appended without clearing the list, so loading the same file
                        ' twice doubles its rows.
                        ListView10.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE 2 A 10 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            ' Reached only when no exception was raised while opening or reading.
            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView10, filling ListView11 and falling back to textfile11 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE 11 A 20 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView11.View = System.Windows.Forms.View.Details ' SELECTION
                ListView11.GridLines = True ' GRILLE DE SELECTION 
                ListView11.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView11.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE 11 A 20 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView10, filling ListView12 and falling back to textfile12 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE 20 A 30 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView12.View = System.Windows.Forms.View.Details ' SELECTION
                ListView12.GridLines = True ' GRILLE DE SELECTION 
                ListView12.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView12.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE 20 A 30 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView10, filling ListView13 and falling back to textfile13 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView13.View = System.Windows.Forms.View.Details ' SELECTION
                ListView13.GridLines = True ' GRILLE DE SELECTION 
                ListView13.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView13.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView10, filling ListView14 and falling back to textfile14 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView14.View = System.Windows.Forms.View.Details ' SELECTION
                ListView14.GridLines = True ' GRILLE DE SELECTION 
                ListView14.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView14.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView10, filling ListView15 and falling back to textfile15 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView15.View = System.Windows.Forms.View.Details ' SELECTION
                ListView15.GridLines = True ' GRILLE DE SELECTION 
                ListView15.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView15.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN

            FillTreeView = True

        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView10, filling ListView16 and falling back to textfile16 when the
    ''' path is empty. The level handler draws the pupil's name from this list and uses only the
    ''' first field of each row.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView16.View = System.Windows.Forms.View.Details ' SELECTION
                ListView16.GridLines = True ' GRILLE DE SELECTION 
                ListView16.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView16.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE X A X (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function

#End Region ' FIN DU MENU FILL_TREEVIEW 

#Region "NIVEAU " ' EVENEMENT 

    ''' <summary>
    ''' Sets up one question for the chosen level. It starts the countdown, draws the numbers, a
    ''' template row and a name, builds the question text and resets the result display. The levels
    ''' differ only in their number ranges and in which template list builds the text.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged ' EVENEMENT DU NIVEAU SELECTIONNE
        ' The three levels are separate If blocks on SelectedIndex. When nothing is selected the
        ' index is -1, none of them runs and nothing changes.
        If NiveauFait.SelectedIndex = 0 Then
            '' ############## E A S Y ####################
            Timer1.Start() ' DEMARRAGE DU TIMER 
            ' The countdown start value is the third field of the first row of ListView4. That
            ' list needs at least one row with three fields, or this line throws while the timer
            ' is already running.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize reseeds from the system timer on every selection, so each choice draws a
            ' fresh sequence.
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so each number is a whole
            ' number from 0 to 9.
            Nombre1.Text = Int(10 * Rnd())
            Nombre2.Text = Int(10 * Rnd())
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count '  Prénom des enfants 
            ' Each index read below becomes Int(Count * Rnd), which falls between 0 and Count - 1.
            ' With 5 rows and Rnd 0.9 this gives Int(4.5) = 4. A list with one row always gives 0,
            ' and an empty list gives 0 too, so the Items lookups below throw.
            i = Int(i * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            y = Int(y * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            z = Int(z * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            k = Int(k * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            x = Int(x * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            p = Int(p * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            m = Int(m * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            n = Int(n * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            o = Int(o * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            q = Int(q * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            r = Int(r * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI
            u = Int(u * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI
            ' Every list is indexed here, even lists the question text does not use. Any empty
            ' list from ListView5 to ListView16 therefore throws at this point, after the timer
            ' has already started and Chrono has been set.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            ' At levels 1 and 2 the first field of this row starts the question text.
            Nom = ListView16.Items(u)
            ' At this level only the first field of the ListView7 row is used, followed by the two
            ' numbers joined by " x ". For example, "a" followed by "3 x 7".
            OperationFait.Text = QuestionMultiplication.SubItems(0).Text + Nombre1.Text + " x " + Nombre2.Text ' AFFICHE LA QUESTION AVEC LES VARIABLES ALEATOIRES
            ImageRater.Visible = False ' MASQUER IMAGE RATER
            ImageTrouver.Visible = False ' MASQUER IMAGE TROUVER
            TexteRater.Visible = False ' MASQUE TEXTE RATER
            TexteTrouver.Visible = False ' MASQUE TEXTE TROUVER
            TempsFini.Visible = False ' MASQUE LE TEMPS FINI
            masquer.Visible = False ' MASQUER LA TEXTBOX 
            Reponse.Enabled = True ' ACTIVE LA REPONSE UN 
            ' Both buttons start disabled at every level. Level 0 changes only their Enabled
            ' state, while levels 1 and 2 also make them visible.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True ' AFFICHE LE CHRONOMETRE 
            ' The combo box is disabled so the level cannot be changed while a question is
            ' running.
            NiveauFait.Enabled = False ' DESACTIVE COMBOBOX 
            ' Both answer pairs are emptied so the previous question's answers do not carry over.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start() ' DEMARRAGE DU TIMER 
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Nombre1 is 0 to 99 and Nombre2 is 100 to 199. Rnd 0.37 gives Int(37.0) + 100 = 137
            ' for Nombre2.
            Nombre1.Text = Int(100 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 100
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count '  Prénom des enfants 
            i = Int(i * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            y = Int(y * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            z = Int(z * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            k = Int(k * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            x = Int(x * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            p = Int(p * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            m = Int(m * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            n = Int(n * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            o = Int(o * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            q = Int(q * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            r = Int(r * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI
            u = Int(u * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' Rows of ListView7 need at least four pipe-separated fields here, because fields 1 to
            ' 3 surround the two numbers. The pupil's name takes the place of field 0. A row
            ' "a|b|c|d" gives name + "b" + Nombre1 + "c" + Nombre2 + "d".
            OperationFait.Text = Nom.SubItems(0).Text + QuestionMultiplication.SubItems(1).Text + Nombre1.Text + QuestionMultiplication.SubItems(2).Text + Nombre2.Text + QuestionMultiplication.SubItems(3).Text ' AFFICHE LA QUESTION AVEC LES VARIABLES ALEATOIRES
            ImageRater.Visible = False ' MASQUER IMAGE RATER
            ImageTrouver.Visible = False ' MASQUER IMAGE TROUVER
            TexteRater.Visible = False ' MASQUE TEXTE RATER
            TexteTrouver.Visible = False ' MASQUE TEXTE TROUVER
            TempsFini.Visible = False ' MASQUE LE TEMPS FINI
            Reponse.Enabled = True ' ACTIVE LA REPONSE UN 
            masquer.Visible = False ' MASQUER LE REPONSE 1
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True ' AFFICHE LE CHRONOMETRE 
            NiveauFait.Enabled = False ' DESACTIVE COMBOBOX 
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""


        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start() ' DEMARRAGE DU TIMER 
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(100 * Rnd())
            ' Nombre2 ranges from 50000 to 149999. Rnd 0.42 gives 42000 + 50000 = 92000.
            Nombre2.Text = Int(100000 * Rnd()) + 50000
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count '  Prénom des enfants 
            i = Int(i * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            y = Int(y * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            z = Int(z * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            k = Int(k * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            x = Int(x * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            p = Int(p * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            m = Int(m * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            n = Int(n * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            o = Int(o * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            q = Int(q * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI 
            r = Int(r * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI
            u = Int(u * Rnd()) ' CONDITIONS ALEATOIRES PAR RAPPORT AU NOMBRE DE TEXTE SAISI
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' Rows of ListView8 need at least three fields, and all three are used after the name.
            ' A row "a|b|c" gives name + "a" + Nombre1 + "b" + Nombre2 + "c".
            OperationFait.Text = Nom.SubItems(0).Text + QuestionMultiplicationN3.SubItems(0).Text + Nombre1.Text + QuestionMultiplicationN3.SubItems(1).Text + Nombre2.Text + QuestionMultiplicationN3.SubItems(2).Text ' AFFICHE LA QUESTION AVEC LES VARIABLES ALEATOIRES
            ImageRater.Visible = False ' MASQUER IMAGE RATER
            ImageTrouver.Visible = False ' MASQUER IMAGE TROUVER
            TexteRater.Visible = False ' MASQUE TEXTE RATER
            TexteTrouver.Visible = False ' MASQUE TEXTE TROUVER
            TempsFini.Visible = False ' MASQUE LE TEMPS FINI
            masquer.Visible = False ' MASQUER LE REPONSE 1
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True ' ACTIVE LA REPONSE UN 
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True ' AFFICHE LE CHRONOMETRE 
            NiveauFait.Enabled = False ' DESACTIVE COMBOBOX 
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub ' NIVEAU
#End Region
End Class
