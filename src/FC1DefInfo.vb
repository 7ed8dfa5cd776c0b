Public Class FC1DefInfo
    Private textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\C1DefInformatique.txt"
    ''' <summary>
    ''' i is the current term's index, kept between clicks; y is the item count.
    ''' </summary>
    Dim i, y As Integer

    'Item1 = la reponse pointée pour le i -eme clique
    Private item1 As ListViewItem
    Private Sub FC1DefInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Controls stay hidden until the list has been loaded.
        Me.Reponse.Visible = False
        Me.Enonce.Visible = False
        Me.Chrono.Visible = False
        Me.BtnSuivant.Visible = False
        Me.BtnReponse.Visible = False
        Me.ListView1.Visible = False

        'Nom du formulaire
        Me.Text = My.Application.Info.AssemblyName

        'Appel a la fonction qui permet a charger la liste dans le fichier texte et la copier dans le listView de ce form 
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\C1DefInformatique.txt")

        'Declaration du chrono
        Me.Timer1.Start()
        Me.Chrono.Text = "180"
        Me.Reponse.Visible = False
        Me.Enonce.Visible = True
        Me.Chrono.Visible = True
        Me.BtnSuivant.Visible = True
        Me.BtnReponse.Visible = True
        'Tirage d'un nombre aleatoire
        Randomize()

        'On teste si la liste est vide
        If Me.ListView1.Items.Count() = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            'Déterminer le numero de la derniere questions
            y = Me.ListView1.Items.Count
            'Géneration du numero de question dans l’intervalle de 0 à y
            i = Int((y * Rnd() + 0))
            'On affiche la i -eme question
            Me.Enonce.Text = Me.ListView1.Items(i).Text
        End If
    End Sub

    'fonction qui permet de charger la liste des question contenue dans le fichier texte dans le ListView1 du formulaire
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefInformatique.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sParts() As String
        Dim ar As New ArrayList
        Dim Bresult As Boolean = False
        Dim ListeQuestio1 As ListViewItem
        Dim ST As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            'Plan B en cas d'oublie du programmeur : en fichier texte par defaut
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            'mettre cahque ligne du fichier dans array
            sSeperator = "|"
            ' If the file is missing, this line throws; the Catch returns False and the list stays
            ' empty, so the not-available message is shown.
            ST = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With Me.ListView1
                    .View = View.Details
                    Me.ListView1.GridLines = True
                    ListView1.FullRowSelect = True

                End With

                'dans la presence d'un fichier texte 
                Do
                    sLine = ST.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Each line must hold the term and the definition separated by "|"; the
                        ' answer button reads the part after the first "|".
                        sParts = sLine.Split(CChar(sSeperator))
                        ListeQuestio1 = New ListViewItem(sParts)
                        ListView1.Items.Add(ListeQuestio1)
                    End If
                Loop Until sLine Is Nothing

                ST.Close()
            End If
            Bresult = True
        Catch ex As Exception
        End Try
        Return Bresult

    End Function


    ''' <summary>
    ''' Each draw restarts the countdown at 180 and may pick the same term again.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click


        'Declaration du chrono
        Me.Timer1.Start()
        Me.Chrono.Text = "180"
        Me.Reponse.Visible = False
        Me.Enonce.Visible = True
        Me.Chrono.Visible = True
        Me.BtnSuivant.Visible = True
        Me.BtnReponse.Visible = True
        'Tirage d'un nombre aleatoire
        Randomize()

        'On teste si la liste est vide
        If Me.ListView1.Items.Count() = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            'Déterminer le numero de la derniere question
            y = Me.ListView1.Items.Count
            'Géneration du numero de question dans l’intervalle de 0 à y
            i = Int((y * Rnd() + 0))
            'On affiche la i -eme question
            Me.Enonce.Text = Me.ListView1.Items(i).Text
        End If

    End Sub
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Me.Reponse.Visible = True
        If Me.ListView1.Items.Count() = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            ' i still holds the index drawn by the last Load or Next, so the answer always matches
            ' the term on screen.
            item1 = ListView1.Items.Item(i)
            'On recupère la i - eme reponse
            Me.Reponse.Text = Me.item1.SubItems(1).Text
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, decremented and stored back as text, so it must
        ' always hold digits; starting from "180" at one tick per 1000 ms this gives the
        ' three-minute countdown.
        Me.Chrono.Text -= 1

        ' The text is compared as a number, so the timer stops once the display reaches 0.
        If Me.Chrono.Text = 0 Then
            Me.Timer1.Stop()
        End If
    End Sub
End Class
