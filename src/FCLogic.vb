Imports System.IO

Public Class FCLogic

    Dim chemin As String

    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\Logic1.txt"

    Dim i, y, k As Integer
    Dim item1 As ListViewItem

    Private Sub FCLogic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SolutionOk.Text = ""
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ListView1.Visible = False
        SolutionOk.Visible = True

        ' The window title becomes the assembly name, replacing the designer text "Logic".
        Me.Text = My.Application.Info.AssemblyName


        ' The list must be filled before SelectedIndex is set below, because that setting raises
        ' SelectedIndexChanged, which picks a question from ListView1.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Logic1.txt", "|")

        ChoixLecon.Items.Add("Logic 1") 'Afficha le choix du cours dans la combobox

        ' Setting the index fires ChoixLecon_SelectedIndexChanged, which shows the first question
        ' and starts the countdown.
        ChoixLecon.SelectedIndex = 0 'Sélectionne Logic 1 dans la combobox par défaut et l'affiche automatiquement

    End Sub

    ''' <summary>
    ''' Returns False if any exception occurs, including a missing file, and True once the file has
    ''' been read.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        'Si votre chemin et son séparateur ne sont pas renseignés alors mettez des valeurs par défaut
        Dim bReturn As Boolean = False
        'Déclaration des variables de la fonction
        Dim aColInfo() As String
        Dim oItem As ListViewItem
        Dim oStream As IO.StreamReader
        Dim sLine As String = ""
        'Variables temporaires pour la récupération des informations issues du fichier texte
        'Déclaration pour la récupération des données du fichier
        'Le paramètre "|" sert à caractériser le caractère séparateur utilisé
        Dim arOne() As String
        Dim arlst As New ArrayList
        Try
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator is always "|", whatever value the caller passes.
            sSeperator = "|"

            oStream = New IO.StreamReader(sPath)
            If File.Exists(sPath) Then
                'S'il existe un fichier dans le dossier que l'utilisateur a précisé dans le paramètre sPath
                'Il faut modifier la manière d'affichage des données sur le Listview
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    'Ici, il  faut récupérer les données du fichier et les assigner dans une variable
                    sLine = oStream.ReadLine
                    ' ReadLine returns Nothing at end of file, which ends the loop. A blank line
                    ' still becomes a one-column row.
                    If sLine IsNot Nothing Then
                        'Fonction SPLIT pour récupérer les données séparées par "|"
                        arOne = sLine.Split(sSeperator)
                        'Variable ListviewItem récupére les données des variables rnemplies aux niveaux des index
                        oItem = New ListViewItem(arOne)
                        '-----------------------------------------------------------
                        'Ajout d'une rangée dans notre ListView avec le nombre de colonnes ayant servir à la récupération des données
                        '-----------------------------------------------------------
                        ListView1.Items.Add(oItem)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            bReturn = True
        Catch Ex As Exception

        End Try
        Return bReturn
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged

        If ChoixLecon.SelectedIndex = 0 AndAlso ListView1.Items.Count > 0 Then 'Si c'est à partir du choix 1 dans la combobox

            Timer1.Start() 'Démarre le chronometre
            ' Timer1 ticks every 1000 ms, so 180 ticks make the three minutes.
            Chrono.Text = "180"

            Randomize()

            i = ListView1.Items.Count 'Détermine le nombre d'éléments
            ' Int(count * Rnd()) gives a row index from 0 to count - 1, since Rnd is below 1. For
            ' example, 12 rows and Rnd 0.5 give row 6. An empty list never gets here, as the If
            ' above checks.
            i = Int(i * (Rnd() + 0))

            ' Each line of the file needs at least seven "|" fields: three statement lines, the
            ' question image path, the expected answer, the solution text and the solution image
            ' path.
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Photo1.Image = Image.FromFile("" & item1.SubItems(3).Text & "") 'Pour  mettre l'image dans la picturebox pour la question 1
            Tampon1.Text = item1.SubItems(4).Text
        End If
    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        Solution.Text = "" ' Efface tout ce qui est dans la textbox Solution aprés avoir validé(Appuyer sur le bouton Next)

        SolutionOk.Text = "" 'Efface tout ce qui est dans le label SolutionOk aprés avoir validé(Appuyer sur le bouton Next)
        SolutionOk.Visible = True

        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True ' Réactive la TextBox Solution

        ReponseEnonce.Text = ""
        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise

        If ChoixLecon.SelectedIndex = 0 AndAlso ListView1.Items.Count > 0 Then ' Si la combobox est sur sa première place

            Timer1.Start()  'Démarre le chronometre
            Chrono.Text = "180"

            Randomize()

            i = ListView1.Items.Count 'Détermine le nombre d'éléments
            i = Int(i * (Rnd() + 0))

            item1 = ListView1.Items.Item(i)

            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            RemplacerImage(Photo1, "" & item1.SubItems(3).Text & "") 'Pour  mettre l'image dans la picturebox pour la question 1
            Tampon1.Text = item1.SubItems(4).Text
            Tampon2.Text = item1.SubItems(5).Text

        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If item1 Is Nothing Then Exit Sub

        Solution.Enabled = False
        ' The expected answer is shown whether or not the student's answer matches.
        SolutionOk.Text = Tampon1.Text

        ' This is a plain string match, so extra spaces in the typed answer count as wrong.
        If Solution.Text = Tampon1.Text Then 'Si la réponse de l'élève est identique à celle pré-enregistrée

            Timer1.Stop() 'Arrête le chronometre
            Solution.Enabled = False

            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen


            ReponseEnonce.Text = item1.SubItems(5).Text


            RemplacerImage(Photo2, "" & item1.SubItems(6).Text & "")
        End If

        ' Solution.Text does not change between the two tests, so exactly one of the two blocks
        ' runs.
        If Solution.Text <> Tampon1.Text Then 'Si la réponse de l'élève est différente à celle pré-enregistrée

            Timer1.Stop() 'Arrête le chronometre

            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed

            ReponseEnonce.Text = item1.SubItems(5).Text
            RemplacerImage(Photo2, "" & item1.SubItems(6).Text & "")
        End If
    End Sub

    ''' <summary>
    ''' Chrono.Text is converted to a number, decreased and written back as text on each tick.
    ''' </summary>
    Private Sub Timer1_Tick( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles Timer1.Tick

        'Cette procédure est un compte à rebours. elle soustrait 1 à la chaine Text de la TextBox Chrono chaque seconde.
        Chrono.Text -= 1

        'Cette condition quand valeur de la chaine de la TextBox Chrono sera égale à 0, exécute les instructions qui suivent.
        If Chrono.Text = 0 Then
            ' When time runs out, the typed answer is judged by the Answer button's handler. The
            ' clock only runs once a question is drawn, so that handler's item1 check never stops it.
            Timer1.Stop()
            BtnReponses_Click(BtnReponse, EventArgs.Empty)
        End If

    End Sub

End Class
