Imports System.IO                     'Importation de la librairie de gestion des fichiers (ouvrir/créer/Ecrire/lire)

''' <summary>
''' Drill form. The two hidden ListViews hold the loaded data: ListView1 has the word pairs,
''' ListView2 the proverbs. Each row's Text is the first field of a line and SubItems(1) is the
''' second.
''' </summary>
Public Class Bilinguisme
    'Pour le creation fichier TXT
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Bilinguisme\FrancaisAnglais.txt"              'Decla le chemin du ficher
    Dim textfile2 As String = "C:\SYVEBEX\Questionnaire\Bilinguisme\ProverbeFrancaisAnglais.txt"    'Decla le chemin du fichier
    ''' <summary>
    ''' Index of the item on screen. It is set when a prompt is drawn and read again by
    ''' BtnReponse_Click, so the answer always comes from the same row as the prompt.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer    'Nombre d'elements de la liste
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    Private Sub Bilinguisme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------< Rendre invisible les bouttons et la combobox >------------
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        ListView2.Visible = False

        N0 = "Choice"
        N1 = "Traduction Français/Anglais"
        N2 = "Traduction Anglais/Français"
        N3 = "Proverbes Anglais/Français"

        ' The order of these items must match the SelectedIndex tests (1, 2, 3) in the handlers.
        ' Index 0 shows nothing.
        Lecons.Items.AddRange(New Object() {N0, N1, N2, N3})
        ' This raises SelectedIndexChanged, but index 0 falls through every branch. So it is
        ' harmless even though the lists are filled only afterwards.
        Lecons.SelectedIndex = 0

        '--------------------- Nommer l'application par le nom de projet
        Me.Text = My.Application.Info.AssemblyName

        '------------------------------------------------------------------------------------
        Fill_TreeView1()
        Fill_TreeView2()

    End Sub
    ''' <summary>
    ''' Loads one ListView row per line of the file. The separator is always "|", whatever
    ''' sSeperator is passed, and an empty sPath falls back to textfile1. Any exception is swallowed
    ''' and False is returned. A missing file already throws in the StreamReader constructor, before
    ''' File.Exists is reached.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Bilinguisme\FrancaisAnglais.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim s_File As String
        Dim sr_File As StreamReader
        Dim as_File() As String
        Dim a_list As New ArrayList()
        Dim b_ret As Boolean = False
        Try
            s_File = ""

            If Len(sPath) = 0 Then sPath = textfile1    'Chemin du fichier

            sSeperator = "|"                           'Separateur de la formation du text 1 mot|1 mot

            sr_File = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    s_File = sr_File.ReadLine
                    If Not (s_File Is Nothing) Then
                        ' Splitting "cat|chat" gives {"cat", "chat"}. A line with no "|" gives one
                        ' field and no SubItems(1), which the lessons read.
                        as_File = s_File.Split(CChar(sSeperator))
                        Dim lvl As New ListViewItem(as_File)
                        Me.ListView1.Items.Add(lvl)
                    End If

                Loop While Not (s_File Is Nothing)
                sr_File.Close()
            End If
            b_ret = True

        Catch ex As Exception

        End Try

        Return b_ret

    End Function

    ''' <summary>
    ''' Same as Fill_TreeView1, but it loads the proverbs into ListView2, with textfile2 as the
    ''' fallback path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Bilinguisme\ProverbeFrancaisAnglais.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim s_File As String
        Dim sr_File As StreamReader
        Dim as_File() As String
        Dim a_list As New ArrayList()
        Dim b_ret As Boolean = False
        Try
            s_File = ""

            If Len(sPath) = 0 Then sPath = textfile2   'Chemin du fichier

            sSeperator = "|"                           'Separateur de la formation du text 1 mot|1 mot

            sr_File = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    s_File = sr_File.ReadLine
                    If Not (s_File Is Nothing) Then
                        as_File = s_File.Split(CChar(sSeperator))
                        Dim lvl As New ListViewItem(as_File)
                        Me.ListView2.Items.Add(lvl)
                    End If

                Loop While Not (s_File Is Nothing)
                sr_File.Close()
            End If
            b_ret = True

        Catch ex As Exception

        End Try

        Return b_ret

    End Function

    Private Sub Lecons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lecons.SelectedIndexChanged
        '-------------------- Sélection de la leçon ------------------
        If Lecons.SelectedIndex = 1 Then
            'lancement du chrono
            Timer1.Start()

            ' 180 ticks of the 1000 ms timer is the three-minute countdown. Each new prompt
            ' restarts it from 180.
            Chrono.Text = "180"                     'Decla le minuteur
            Reponse.Visible = False                 'rendre invisible 
            Enonce.Visible = True                   'visible la Page
            Chrono.Visible = True                   'visible la Page
            BtnSuivant.Visible = True               'visible la Page
            BtnReponse.Visible = True               'visible la Page

            ' Reseeds Rnd from the system timer, so each run gives a different sequence.
            Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                'Pour la selection random
                i = Int(y * Rnd() + 0)

                item1 = ListView1.Items.Item(i)
                ' Lesson 1 shows the second field as the prompt, and BtnReponse reveals the first.
                ' Lesson 2 does the reverse on the same ListView1.
                Enonce.Text = item1.SubItems(1).Text()
            End If

        ElseIf Lecons.SelectedIndex = 2 Then
            'lancement du chrono
            Timer1.Start()

            Chrono.Text = "180"                     'Decla le minuteur
            Reponse.Visible = False                 'rendre invisible 
            Enonce.Visible = True                   'visible la Page
            Chrono.Visible = True                   'visible la Page
            BtnSuivant.Visible = True               'visible la Page
            BtnReponse.Visible = True               'visible la Page

            Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                'Pour la selection random
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items(i).Text
            End If

        ElseIf Lecons.SelectedIndex = 3 Then
            'lancement du chrono
            Timer1.Start()

            Chrono.Text = "180"                     'Decla le minuteur
            Reponse.Visible = False                 'rendre invisible 
            Enonce.Visible = True                   'visible la Page
            Chrono.Visible = True                   'visible la Page
            BtnSuivant.Visible = True               'visible la Page
            BtnReponse.Visible = True               'visible la Page

            Randomize()
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                'Pour la selection random
                i = Int(y * Rnd() + 0)
                ' Lesson 3 draws i from ListView2, and BtnReponse reads the same list at that
                ' index.
                Enonce.Text = ListView2.Items(i).Text
            End If

        End If
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        '-------------------- Question suivante de la leçon ------------------
        If Lecons.SelectedIndex = 1 Then
            'lancement du chrono
            Timer1.Start()

            Chrono.Text = "180"                     'Decla le minuteur
            Reponse.Visible = False                 'rendre invisible 
            Enonce.Visible = True                   'visible la Page
            Chrono.Visible = True                   'visible la Page
            BtnSuivant.Visible = True               'visible la Page
            BtnReponse.Visible = True               'visible la Page

            Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                'Pour la selection random
                i = Int(y * Rnd() + 0)

                item1 = ListView1.Items.Item(i)
                Enonce.Text = item1.SubItems(1).Text()
            End If

        ElseIf Lecons.SelectedIndex = 2 Then
            'lancement du chrono
            Timer1.Start()

            Chrono.Text = "180"                     'Decla le minuteur
            Reponse.Visible = False                 'rendre invisible 
            Enonce.Visible = True                   'visible la Page
            Chrono.Visible = True                   'visible la Page
            BtnSuivant.Visible = True               'visible la Page
            BtnReponse.Visible = True               'visible la Page

            Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                'Pour la selection random
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items(i).Text
            End If

        ElseIf Lecons.SelectedIndex = 3 Then
            'lancement du chrono
            Timer1.Start()

            Chrono.Text = "180"                     'Decla le minuteur
            Reponse.Visible = False                 'rendre invisible 
            Enonce.Visible = True                   'visible la Page
            Chrono.Visible = True                   'visible la Page
            BtnSuivant.Visible = True               'visible la Page
            BtnReponse.Visible = True               'visible la Page

            Randomize()
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                'Pour la selection random
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView2.Items(i).Text
            End If

        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        '---------------------------------------------------------------------
        If Lecons.SelectedIndex = 1 Then
            Reponse.Visible = True

            ' The count check keeps i from indexing an empty list. Reponse is already made visible
            ' before the check.
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                Reponse.Text = ListView1.Items.Item(i).Text
            End If
        ElseIf Lecons.SelectedIndex = 2 Then
            Reponse.Visible = True

            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView1.Items.Item(i)
                Reponse.Text = item1.SubItems(1).Text()
            End If
        ElseIf Lecons.SelectedIndex = 3 Then
            Reponse.Visible = True

            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView2.Items.Item(i)
                Reponse.Text = item1.SubItems(1).Text()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '------------------------------------------------
        Chrono.Text -= 1

        ' The comparison is numeric, so the countdown stops at exactly 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class
