Imports System.Media.SoundPlayer


''' <summary>
''' Quiz form that draws a random row from the question file, counts down from 180 and checks the
''' typed answer against the stored one.
''' </summary>
Public Class BepcExoEspagnol1

    'Déclaration de variable
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt" 'chemin d'accès du fichier BepcEspagnol1
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    '************** début du programme*******

    Private Sub BepcExoEspagnol1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load 'Lancement du code au chargement de la page 
        ' Timer1 ticks every 1000 ms, so 180 ticks last three minutes.
        Timer1.Start() 'Lancement du Chrono 
        Chrono.Text = "180" 'longueur du chono
        Reponse.Text = "" 'Faire disparaitre le texte dans les émplacements Reponse et Solution
        Solution.Text = ""
        Enonce.Visible = True 'Faire apparaitre les différents groupes 
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ImageTrouver.Visible = False 'Faire disparaitre les différents groupes
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False
        Reponse.Visible = True
        Me.Text = My.Application.Info.AssemblyName 'Faire apparaitre le nom de l'Assembly dans l'interface
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", "|") ' répartir les données depuis le fichier vers le tableau
        Randomize() 'Formule de génération de nombre aléatoire
        If ListView1.Items.Count = 0 Then 'Si le nombre d'éléments du tableau est de 0 alors affichage message d'erreur 
            MsgBox("Rubrique pas encore disponible") ' déclaration du message d'erreur 
        Else
            y = ListView1.Items.Count 'attribuer au nombre total d'éléments de la table la valeur y
            ' Rnd returns a value from 0 up to but not including 1, so i runs from 0 to y-1. For
            ' example y=5 and Rnd=0.87 gives Int(4.35)=4.
            i = Int(y * Rnd() + 0) 'Choix aléatoire de la valeur i entre 0 et le nombre d'éléments du tableau moins 1
            Enonce.Text = ListView1.Items(i).Text 'Afficher le texte dans l'emplacement Enonce
            item1 = ListView1.Items(i) 'Relie l'élément ListVIew1.Items(i) à la variable item1
            ' Every file line needs at least two fields, because field 1 is the expected answer.
            Tampon.Text = item1.SubItems(1).Text 'Afficher item1.SubItems(1).Text dans l'emplacement Tampon
        End If
    End Sub

    ''' <summary>
    ''' Returns True once the file has been read, and False when an exception was caught. An empty
    ''' sPath falls back to textfile1, and the separator is always "|" whatever is passed.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean 'Fonction qui définit le chemin d'accès des fichiers textes contenants les phrases
        Dim arrValues As String()
        Dim arrContainer As New ArrayList
        Fill_TreeView1 = False
        Dim item As ListViewItem
        Try
            Dim line As String = ""
            Dim sr As IO.StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile1

            End If

            'Forcing the default Seperator
            sSeperator = "|"

            ' The reader is opened before the Exists test, so a missing file throws here. The
            ' Catch swallows it, the list stays empty, and the caller shows "Rubrique pas encore
            ' disponible".
            sr = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        ' Each "|" starts a new column. For example "hola|bonjour" gives Text
                        ' "hola" and SubItems(1) "bonjour".
                        arrValues = line.Split(sSeperator)
                        item = New ListViewItem(arrValues)
                        ListView1.Items.Add(item)

                    End If
                Loop While Not line Is Nothing

                sr.Close()
            End If
            Fill_TreeView1 = True
        Catch ex As Exception

        End Try

    End Function

    Private Sub BtnSuivants_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSuivant.Click 'Fonction à exécuter lors du clique sur le bouton suivants
        Solution.Text = "" 'Faire disparaitre le texte dans les différents emplacement
        Reponse.Text = ""
        Reponse.Visible = True 'Faire apparaitre les différents groupes
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ImageTrouver.Visible = False 'Faire disparaitre les différents groupes
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Timer1.Start() 'Lancement du Chrono 
        Chrono.Text = "180" 'longueur du chono

        Randomize() 'Formule de génération de nombre aléatoire
        If ListView1.Items.Count = 0 Then 'Si le nombre d'éléments du tableau est de 0 alors affichage message d'erreur 
            MsgBox("Rubrique pas encore disponible") ' déclaration du message d'erreur 
        Else
            y = ListView1.Items.Count 'attribuer au nombre total d'éléments de la table la valeur y
            i = Int(y * Rnd() + 0) 'Choix aléatoire de la valeur i entre 0 et le nombre d'éléments du tableau moins 1
            Enonce.Text = ListView1.Items(i).Text 'Afficher le texte dans l'emplacement Enonce
            item1 = ListView1.Items(i) 'Relie l'élément ListVIew1.Items(i) à la variable item1
            Tampon.Text = item1.SubItems(1).Text 'Afficher item1.SubItems(1).Text dans l'emplacement Tampon
        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReponse.Click 'Fonction à exécuter lors du clique sur le bouton Reponse
        Reponse.Visible = True 'Apparition du groupe de Reponse
        If ListView1.Items.Count = 0 Then 'Si le nombre d'éléments du tableau est de 0 alors affichage message d'erreur 
            MsgBox("Rubrique pas encore disponible")  ' déclaration du message d'erreur 
            Exit Sub
        End If
        ' i still holds the index of the last drawn question, so Tampon and this item match.
        item1 = ListView1.Items(i) 'Relie l'élément ListVIew1.Items(i) à la variable item1
        Reponse.Text = Tampon.Text 'Affichage du contenu de tampon dans l'emplacement Reponse
        ' The whole text is compared, so leading or trailing spaces in the typed answer count.
        If Solution.Text = Tampon.Text Then 'Si solution.text=tampon.text alors le Chrono s'arrete et affiche le groupe ImageTrouver et TexteTrouver et le groupe Solution devient innutilisable
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If
        ' This test is the exact opposite of the one above, so only one of the two branches runs.
        If Solution.Text <> Tampon.Text Then 'Si solution.text<>tampon.text alors le Chrono s'arrete et affiche le groupe ImageRater et TexteRater,le groupe Solution devient innutilisable et le groupe textetrouver disparait
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            Solution.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick 'fonction à lancer lors de l'évènement Timer1.Tick
        ' Chrono.Text is converted to a number and back, so "180" becomes "179".
        Chrono.Text -= 1 'Soustraction de la variable Chrono.Text 
        ' At zero the timer stops, the time-up label shows and the answer field is locked.
        If Chrono.Text = 0 Then 'Si la variable chrono.Text=0 alors le Chrono s'arrête
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False

        End If

    End Sub

End Class
