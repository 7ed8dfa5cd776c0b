Option Explicit On
Imports System.IO
Partial Public Class PrimaireDevoirDivision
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
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean '' SOUS-PROGRAMME POUR REMPLIR LE TABLE DE MULT DE 2 A 10 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
        Dim sLine As String
        Dim sArray() As String
        Dim sListViewItem As ListViewItem
        Dim sr As StreamReader
        Dim TestBT As New System.Collections.ArrayList
        Dim FillTreeView As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView10.View = System.Windows.Forms.View.Details ' SELECTION
                ListView10.GridLines = True ' GRILLE DE SELECTION 
                ListView10.FullRowSelect = True ' SELECTION DE LIGNE
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        sListViewItem = New ListViewItem(sArray)
                        ListView10.Items.Add(sListViewItem)
                    End If
                Loop Until sLine Is Nothing ' FIN DE REMPLISSAGE DU TABLE DE MULT DE 2 A 10 (NIVEAU DE DIFFICULTE : PROFESSEUR HISTOIRE GEO (PRIMAIRE)) 
                sr.Close()
            End If ' FIN


            FillTreeView = True


        Catch ex As Exception
        End Try


        Return FillTreeView ' RETOURNE LE SOUS-PROGRAMME
    End Function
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

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged ' EVENEMENT DU NIVEAU SELECTIONNE
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start() ' DEMARRAGE DU TIMER 
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre2.Text = Int(9 * Rnd()) + 1
            Nombre1.Text = Nombre2.Text * Int(10 * Rnd())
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
            OperationFait.Text = QuestionDivision.SubItems(0).Text + Nombre1.Text + " : " + Nombre2.Text ' AFFICHE LA QUESTION AVEC LES VARIABLES ALEATOIRES
            ImageRater.Visible = False ' MASQUER IMAGE RATER
            ImageTrouver.Visible = False ' MASQUER IMAGE TROUVER
            TexteRater.Visible = False ' MASQUE TEXTE RATER
            TexteTrouver.Visible = False ' MASQUE TEXTE TROUVER
            TempsFini.Visible = False ' MASQUE LE TEMPS FINI
            masquer.Visible = False ' MASQUER LA TEXTBOX 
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

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start() ' DEMARRAGE DU TIMER 
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre2.Text = Int(9 * Rnd()) + 2
            Nombre1.Text = Nombre2.Text * (Int(100 * Rnd()) + 10)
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
            OperationFait.Text = Nom.SubItems(0).Text + QuestionDivision.SubItems(1).Text + Nombre1.Text + QuestionDivision.SubItems(2).Text + Nombre2.Text + QuestionDivision.SubItems(3).Text ' AFFICHE LA QUESTION AVEC LES VARIABLES ALEATOIRES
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
            Nombre2.Text = Int(20 * Rnd()) + 2
            Nombre1.Text = Nombre2.Text * (Int(1000 * Rnd()) + 100)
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
            OperationFait.Text = Nom.SubItems(0).Text + QuestionDivisionN3.SubItems(0).Text + Nombre1.Text + QuestionDivisionN3.SubItems(1).Text + Nombre2.Text + QuestionDivisionN3.SubItems(2).Text ' AFFICHE LA QUESTION AVEC LES VARIABLES ALEATOIRES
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
