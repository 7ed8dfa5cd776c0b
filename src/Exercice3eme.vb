Imports System.IO
Public Class Exercice3eme

    Dim chemin As String
    ''' <summary>
    ''' This is computed once, when the form is created, from whatever chemin holds then. A later
    ''' change to chemin does not update it.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\FichierSon.txt"
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim i As Integer

    ''' <summary>
    ''' Runs once when the window opens. It loads the sound list, plays one sound and then fills the
    ''' three combo boxes. The window title is replaced by the assembly name, so the designer text
    ''' "Les exercices" never shows.
    ''' </summary>
    Private Sub Exercice3eme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Titre
        Me.Text = My.Application.Info.AssemblyName
        ' ------------------------------------------------------------------------------------------------- 
        ' Chargement de la base de donnée
        ' -------------------------------------------------------------------------------------------------
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\FichierSon.txt", "|")
        ' This seeds Rnd from the timer so each opening can pick a different row.
        Randomize()
        ' The main window's player is stopped first so its audio does not play over this sound.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        i = ListView1.Items.Count

        ' Rnd returns a value from 0 up to but not including 1, and Int truncates it, so i runs
        ' from 0 to Count - 1. For example, with 12 rows and Rnd = 0.99, i = 11.
        i = Int(i * Rnd() + 0) ' Générateur d'incrémentation Item de 0 à nb item
        ' If the list file gave no rows, i is 0 and Items(0) throws, which stops the rest of the
        ' Load handler.
        item1 = ListView1.Items(i)
        '----------------------Jouer le son correspondant-----------------------------------------------------
        Dim wavPlayer As New System.Media.SoundPlayer("" & ListView1.Items.Item(9).SubItems(0).Text & "")
        ' The path is taken from the first field of the tenth row, so the list file must have at
        ' least ten lines. Play loads and plays the file on another thread and returns at once.
        wavPlayer.Play()
        ' -------------------------------------------------------------------------------------------------
        ' Remplissage de la ComboBox Mathématique3eme
        ' ------------------------------------------------------------------------------------------------- 
        Maths43.Items.Add("Les Mathématiques")
        ' Index 0 is the heading and opens nothing. From here on, each position matches a branch
        ' in Maths43_SelectedIndexChanged, so adding or reordering items means changing that
        ' handler too.
        Maths43.Items.Add("Les équations")
        Maths43.Items.Add("Les nombres relatifs")
        Maths43.Items.Add("Les puissances")
        Maths43.Items.Add("Les racines carrées")
        Maths43.Items.Add("La factorisation")
        Maths43.Items.Add("Dévlopper réduire")
        Maths43.Items.Add("Calcule littéral")
        Maths43.Items.Add("Propriété de Thalès")
        Maths43.Items.Add("Triangle rectangle-Trigonométrie")
        Maths43.Items.Add("Système d'équations")
        Maths43.Items.Add("Coordonnées et équations de droites")
        ' -------------------------------------------------------------------------------------------------
        ' Remplissage de la ComboBox PCT
        ' ------------------------------------------------------------------------------------------------- 
        PCT43.Items.Add("PCT")
        ' Positions 1 to 3 must stay in step with PCT43_SelectedIndexChanged.
        PCT43.Items.Add("Généralités")
        PCT43.Items.Add("Exercices")
        PCT43.Items.Add("Poids d'un corps")
        ' -------------------------------------------------------------------------------------------------
        ' Remplissage de la ComboBox Devoirs Maths3eme
        ' ------------------------------------------------------------------------------------------------- 
        DevoirsMaths43.Items.Add("Devoirs de Mathématiques")
        ' Positions 1 to 4 must stay in step with DevoirsMaths43_SelectedIndexChanged.
        DevoirsMaths43.Items.Add("Les Nombres relatifs")
        DevoirsMaths43.Items.Add("Calcul littéral")
        DevoirsMaths43.Items.Add("Développer - réduire")
        DevoirsMaths43.Items.Add("La factorisation")

    End Sub
    ' ------------------------------------------------------------------------------------
    ' Chargement des données du ListView, par le biais d'un fichier
    ' le fichier etant structuré sous la forme suivante:
    ' item|valeurs
    ' Nécéssite System.Collections & System.Io
    ' -------------------------------------------------------------------------------------
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Ici un variable ArrayList
        Dim sHold As New ArrayList
        ' on gere nos erreurs
        Try
            ' A string dim dans lequel ont mettra nos lignes temporaires
            Dim sTempString As String = ""
            ' Si le path ou filename est vide on utilise notre variable textfile1
            If Len(sPath) = 0 Then
                ' An empty path falls back to textfile1. Any other path is used as given.
                sPath = textfile1
            End If
            ' Le separator est toujours |
            sSeperator = "|"
            ' Creation dun streamreader et inscription de notre textfile en lecture
            Dim oSR As New IO.StreamReader(sPath)
            ' On verifie lexistence du fichier
            If IO.File.Exists(sPath) Then
                ' on set les properties de notre ListView
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Creation dun ListIter temporaire
                Dim listiter1 As ListViewItem

                ' Each line is split on "|". The first field becomes the row text and the others
                ' become sub-items. A blank line still adds a row with empty text. The reader is
                ' opened before the existence test, so a missing file throws there, the Catch
                ' shows its message, and the function returns False. Rows added before any failure stay
                ' in ListView1.
                Do
                    ' on lit chaque ligne dans notre fichier
                    sTempString = oSR.ReadLine
                    ' Tant que lon na pas atteint la fin du fichier
                    If Not sTempString Is Nothing Then
                        ' strRec recoit maintenant les elements
                        Dim strRec() As String = sTempString.Split(sSeperator)
                        ' listiter1 recoit un "item" à partir strRec(0) et lautre item(s) une colonne via strRect(x)
                        listiter1 = New ListViewItem(strRec)
                        ' le tout est ajouté à notre listview
                        ListView1.Items.Add(listiter1)
                    End If
                    ' on sort lorsque le streamreader nous pousse une valeur null
                Loop While Not sTempString Is Nothing
                ' Et on ferme le stream
                oSR.Close()
            End If
            ' Si tout sest correctement passé on retourne une valeur vraie
            Fill_TreeView = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Only indices 1 to 11 open a window, one each. Choosing the same entry again does not raise
    ''' this event, so the window is not shown a second time.
    ''' </summary>
    Private Sub Maths43_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maths43.SelectedIndexChanged
        If Maths43.SelectedIndex = 1 Then
            C1Equation.Visible = True
        End If
        If Maths43.SelectedIndex = 2 Then
            C1NbRelatif.Visible = True
        End If
        If Maths43.SelectedIndex = 3 Then
            C1Puissance.Visible = True
        End If
        If Maths43.SelectedIndex = 4 Then
            C1RacineCarre.Visible = True
        End If
        If Maths43.SelectedIndex = 5 Then
            C1Facto.Visible = True
        End If
        If Maths43.SelectedIndex = 6 Then
            C1Develop.Visible = True
        End If
        If Maths43.SelectedIndex = 7 Then
            C1CalculeLitteral.Visible = True
        End If
        If Maths43.SelectedIndex = 8 Then
            C1ProprieteThales.Visible = True
        End If
        If Maths43.SelectedIndex = 9 Then
            C1TriangleRectangleTrigo.Visible = True
        End If
        If Maths43.SelectedIndex = 10 Then
            C1SystemeEquation.Visible = True
        End If
        If Maths43.SelectedIndex = 11 Then
            C1InterfaceRepere.Visible = True
        End If


    End Sub
    ''' <summary>
    ''' Only indices 1 to 4 open a window. Index 0 is the heading.
    ''' </summary>
    Private Sub DevoirsMaths43_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DevoirsMaths43.SelectedIndexChanged
        If DevoirsMaths43.SelectedIndex = 1 Then
            C1DevoirNbreRelatif.Visible = True
        End If
        If DevoirsMaths43.SelectedIndex = 2 Then
            C1DevoirCalculLitte.Visible = True
        End If
        If DevoirsMaths43.SelectedIndex = 3 Then
            C1DevoirDevelop.Visible = True
        End If
        If DevoirsMaths43.SelectedIndex = 4 Then
            C1DevoirFacto.Visible = True
        End If
    End Sub
    Private Sub BtnFrancaisAnglais_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1DevoirFrancaisAnglais.Visible = True
    End Sub
    Private Sub BtnAnglaisFrancais_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1DevoirAnglaisFrancais.Visible = True
    End Sub
    Private Sub BtnCultureGenerale1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1DevoirCultureGenerale.Visible = True
    End Sub
    Private Sub BtnTicN1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1DevoirTIC.Visible = True
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DevoirQuestionnaireC1.Visible = True
    End Sub

    Private Sub BtnDefPct_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1DefPct.Visible = True
    End Sub
    Private Sub BtnAllemand1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllemand1.Click
        BepcExoAllemand1.Visible = True
    End Sub
    Private Sub BtnAllemand2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllemand2.Click
        BepcExoAllemand2.Visible = True
    End Sub
    Private Sub BtnEspagnol1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEspagnol1.Click
        BepcExoEspagnol1.Visible = True
    End Sub
    Private Sub BtnEspagnol2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEspagnol2.Click
        BepcExoEspagnol2.Visible = True
    End Sub
    Private Sub BtnBepcMaths1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBepcMaths1.Click
        BepcMathematique1.Visible = True
    End Sub
    Private Sub BtnPct_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPct.Click
        BepcPct1.Visible = True
    End Sub
    Private Sub BtnSvt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSvt.Click
        BepcSvt2.Visible = True
    End Sub
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1RechercheDefinition.Visible = True
    End Sub
    Private Sub BtnRechercheGenerale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RechercheGenerale.Visible = True
    End Sub
    Private Sub BtnDefHistoire_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefHistoire.Click
        BepcDefHistoire.Visible = True
    End Sub
    Private Sub BtnDefGeographie_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefGeographie.Click
        BepcDefGeographie.Visible = True
    End Sub
    Private Sub BtnDefSvt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefSvt.Click
        BepcDefSvt.Visible = True
    End Sub
    Private Sub BtnDefEcm_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefEcm.Click
        BepcDefEcm.Visible = True
    End Sub
    Private Sub BtnDefInfo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BepcDefInfo.Visible = True
    End Sub
    ''' <summary>
    ''' Only indices 1 to 3 open a window. Index 0, "PCT", does nothing.
    ''' </summary>
    Private Sub PCT43_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCT43.SelectedIndexChanged
        If PCT43.SelectedIndex = 1 Then
            C1DefPct.Visible = True
        End If
        If PCT43.SelectedIndex = 2 Then
            C1PCT1.Visible = True
        End If
        If PCT43.SelectedIndex = 3 Then
            C1PoidsCorps.Visible = True
        End If
    End Sub
End Class
