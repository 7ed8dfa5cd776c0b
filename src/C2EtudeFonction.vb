Imports System.IO
Imports System
Imports System.Collections
Public Class C2EtudeFonction


    Private a As Double     'Paramètre de l'équation f(x)=a*x^2+b*x+c
    Private b As Double
    Private c As Double
    Private d As Double     'Annule et modifie le signe de la dérivée
    Private a1 As Double     'Paramètre de l'équation de la dérivée f'(x)=a1*x^2+b1*x+c1
    Private b1 As Double
    Private c1 As Double
    Private d1 As Double
    Private a2 As Double     'Paramètre de l'équation de la dérivée seconde de la dérivée f''(x)=a2*x^2+b2*x+c2
    Private b2 As Double
    Private c2 As Double
    Private d2 As Double
    Private a3 As Double     'Paramètre de l'équation de l'asymptote horizontale y=a3*x
    Private b3 As Double
    Private c3 As Double
    Private d3 As Double
    Private x As Double     'Paramètre pour les étude des variations
    Private y As Double
    Private z As Double
    Private dx As Double
    Private dy As Double
    Private dz As Double
    Private k As Double     'Paramètre du programme
    Private k1 As Double
    Private k2 As Double
    Private k3 As Double
    Private k4 As Double
    Private k5 As Double
    Private m As Double     'paramètre pour les réponse aléatoire
    Private n As Double
    Private p As Double
    Private m1 As Double    'paramètre pour les réponse aléatoire
    Private n1 As Double
    Private p1 As Double
    Private arrangement As Double   'parametre de l'arrangement du bouton réponse
    Private i As Integer
    Private chemin As String
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2EtudeFonctionQuestion.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2EtudeFonctionReponse.txt"
    ''' <summary>
    ''' Field initializers run when the form is built, before Load, so a missing question file
    ''' raises here.
    ''' </summary>
    Dim C2TrigoQuestion() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2EtudeFonctionQuestion.txt")      'Lecture du fichier qui contient les questions
    Dim EtudeFonctionQuestion As ListViewItem   'Déclaration des variables des questions
    Dim EtudeFonctionReponse As ListViewItem

    Private Sub C2EtudeFonction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.AssemblyName
        'Chargement du fichier texte dans le ListView1
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2EtudeFonctionQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'Chargement du fichier texte dans le ListView2
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2EtudeFonctionReponse.txt", "|")
        ' i is still 0 here, so the first line is shown. The same i indexes both lists, so line n
        ' of the answer file must belong to line n of the question file.
        EtudeFonctionQuestion = ListView1.Items(i)      'Déclaration des variables des questions
        EtudeFonctionReponse = ListView2.Items(i)

    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'sPath = Chemin et nom du fichier text 
        'sSeperator = Carractère devant seperer chaque donnée dans le fichier Ex: A|B|C. Le carractere seperateur ici est "|"
        Dim FileElements As New ArrayList
        Fill_TreeView = False       'Fonction Bolléène
        Dim objReader As StreamReader       'Lire le fichier
        Try
            Dim sLine As String = ""
            Dim arrText() As String
            If Len(sPath) = 0 Then          'Si le chemin est vide
                sPath = textfile1
            End If
            ' The argument is ignored and "|" is always used; CChar keeps only its first
            ' character.
            sSeperator = "|"
            ' The reader is opened before File.Exists is checked. A missing file throws here; the
            ' empty Catch then returns False and leaves ListView1 empty.
            objReader = New StreamReader(sPath)     'Lecture le fichier
            If File.Exists(sPath) Then          'Si le fichier existe
                ListView1.View = View.Details   'Le ListView prend la forme du detail c-a-d en colonne
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do          'on fait une boucle
                    sLine = objReader.ReadLine()    'Lecture ligne par ligne
                    If Not sLine Is Nothing Then
                        ' Each field is an image path. Questions use fields 0 and 1, then 2 for
                        ' "Question Suivante", so each line needs at least three fields.
                        arrText = sLine.Split(CChar(sSeperator))    'Tu separe chaque élément par | et tu les mets dans un tableau
                        Dim objItem As New ListViewItem(arrText)    'Ensuite tu les mets dans une variable que tu les ajoutes au ListView
                        ListView1.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing     'Boucle jusqu'à ce que la ligne n'existe pas
                objReader.Close()               'Fin de lecture du fichier
            End If
            Fill_TreeView = True            'J'utilise une fonction booléene
        Catch ex As Exception
        End Try
    End Function

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'sPath = Chemin et nom du fichier text 
        'sSeperator = Carractère devant seperer chaque donnée dans le fichier Ex: A|B|C. Le carractere seperateur ici est "|"
        Dim FileElements As New ArrayList
        Fill_TreeView2 = False
        Dim objReader As StreamReader
        Try
            Dim sLine As String = ""
            Dim arrText() As String
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Answer lines are read the same way; fields 0 and 1 are shown first, then
                        ' field 2 for "Réponse Suite".
                        arrText = sLine.Split(CChar(sSeperator))
                        Dim objItem As New ListViewItem(arrText)
                        ListView2.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        ' 180 ticks of 1000 ms give the three-minute countdown.
        Timer1.Start()
        Chrono.Text = "180"

        Randomize()
        i = ListView1.Items.Count       'Pour savoir le nombre elements dans le ListeView
        ' Rnd returns a value in [0, 1), so i falls between 0 and Count - 1. With 12 lines and Rnd
        ' = 0.95, Int(11.4) gives 11. With an empty list, i is 0 and Items(0) raises.
        i = Int(i * (Rnd() + 0))        'Nombre aléatoire entre 0 et i donc compte total du nombre de ligne dans le fichier texte
        ' Int(1 * Rnd()) is always 0, so every If k = 0 block below always runs.
        k = Int(1 * (Rnd() + 0))

        If k = 0 Then
            EtudeFonctionQuestion = ListView1.Items(i)      'Déclaration des variables des questions
            RemplacerImage(Question1, "" & EtudeFonctionQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & EtudeFonctionQuestion.SubItems(1).Text & "")
        End If


    End Sub

    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False


        If k = 0 Then
            EtudeFonctionQuestion = ListView1.Items(i)      'Déclaration des variables des questions
            ' Uses the i and k of the last "Question" click, so this shows the next picture of the
            ' same exercise.
            RemplacerImage(Question1, "" & EtudeFonctionQuestion.SubItems(2).Text & "")
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' Stopping here leaves the remaining seconds on screen.
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True

        If k = 0 Then
            EtudeFonctionReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & EtudeFonctionReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & EtudeFonctionReponse.SubItems(1).Text & "")

        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click


        If k = 0 Then
            EtudeFonctionReponse = ListView2.Items(i)
            ' Only Reponse1 changes; Reponse2 keeps the second answer picture.
            RemplacerImage(Reponse1, "" & EtudeFonctionReponse.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is turned into a number, lowered by one and stored back. The timer stops when
        ' it reaches 0.
        Chrono.Text -= 1
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
