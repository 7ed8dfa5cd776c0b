Imports System.IO

''' <summary>
''' Search form: the combo text filters the lines of RechercheAutoEcole.txt into ListView1, and
''' selecting a row shows its definition and three pictures.
''' </summary>
Public Class RechercheAutoEcole
    Dim chemin As String

    ''' <summary>
    ''' Field initializers run in declaration order, so chemin has not been given a value yet here;
    ''' the path starts with "\" and resolves against the root of the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Culture\RechercheAutoEcole.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Culture\RechercheAutoEcole.txt"
    ''' <summary>
    ''' This runs while the form is being constructed, before Load. If the file is missing or
    ''' unreadable, the form cannot be created at all. Each line is expected to hold at least six
    ''' "|"-separated fields.
    ''' </summary>
    Dim ChoixObjet() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Culture\RechercheAutoEcole.txt")
    Dim i, y As Integer
    Dim item1, item2 As ListViewItem
    Dim sapi As Object

    Private Sub RechercheAutoEcole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Culture\RechercheAutoEcole.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Culture\RechercheAutoEcole.txt", "|")

        Colonne1.Items.Add("signalisation")
        Colonne1.Items.Add("croissement")
        Colonne1.Items.Add("panneau")
        Colonne1.Items.Add("interdiction")
        Colonne1.Items.Add("obligation")
        Colonne1.Items.Add("danger")
        Colonne1.Items.Add("stationnement")
        Colonne1.Items.Add("dépassement")
        Colonne1.Items.Add("arrêt")
        Colonne1.Items.Add("assurance")
        Colonne1.Items.Add("secourisme")
        Colonne1.Items.Add("accident")
        Colonne1.Items.Add("alerte")
        Colonne1.Items.Add("alarme")
        Colonne1.Items.Add("avertissement")
        Colonne1.Items.Add("signalisation")
        Colonne1.Items.Add("temoin")
        Colonne1.Items.Add("indicateurs")
        Colonne1.Items.Add("Expertise")
        Colonne1.Items.Add("route")
        Colonne1.Items.Add("partie")
        Colonne1.Items.Add("véhicule")
        Colonne1.Items.Add("entretien")
        Colonne1.Items.Add("conducteur")
        Colonne1.Items.Add("disposition")
        Colonne1.Items.Add("équipement")
        Colonne1.Items.Add("déplacement")
        Colonne1.Items.Add("permis")
        Colonne1.Items.Add("autoroute")
        Colonne1.Items.Add("règle")
        Colonne1.Items.Add("circulation")
        Colonne1.Items.Add("conduite")
        Colonne1.Items.Add("huile")
        Colonne1.Items.Add("liquide")
        Colonne1.Items.Add("capot")
        Colonne1.Items.Add("intérieur")
        Colonne1.Items.Add("interne")
        Colonne1.Items.Add("extérieur")
        Colonne1.Items.Add("externe")
        Colonne1.Items.Add("moteur")
        Colonne1.Items.Add("balise")
        Colonne1.Items.Add("fin")
        Colonne1.Items.Add("obligation")
        Colonne1.Items.Add("interdiction")
        Colonne1.Items.Add("indication")
        Colonne1.Items.Add("sortie")
        Dim Ligne As String
        Dim строка() As String


        For Each Ligne In ChoixObjet
            строка = Split(Ligne, "|")

            ' i is 0 at this point, so this relies on Fill_TreeView above having added at least
            ' one row to ListView1. An empty file makes Items.Item(0) throw.
            item1 = ListView1.Items.Item(i)
            ' The first field of every line is appended after the fixed terms. Items.Add keeps
            ' duplicates, so a term can appear several times.
            Colonne1.Items.Add(строка(0))
        Next

        ' Couleur Alterne ( NavajoWhite= oranger & GreenYellow = vert clair ) indice sub 0 (Colonne1)
        Dim О As ListView = ListView1
        For y As Integer = 0 To ListView1.Items.Count - 1
            ' color alternates
            If (y Mod 2) = 0 Then
                О.Items(y).BackColor = Color.NavajoWhite
            Else
                О.Items(y).BackColor = Color.GreenYellow
            End If

        Next

        О = Nothing

    End Sub
    ' Fonction Traitement Colonne Base Automobile + TreeView
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim MenuArrayList As New ArrayList
        Dim sData() As String
        Dim objCurNode As ListViewItem
        Dim bRetVal As Boolean = False

        Try
            ' creation d'une variable(line) pour contenir les données lu à partir du fichier.
            Dim line As String = ""

            ' si le chemin est vide on prend le fichier par défaut
            If Len(sPath) = 0 Then sPath = textfile1

            'delimiter for the parse
            sSeperator = "|"

            ' The reader is opened before the Exists test, so a missing file throws here and the
            ' Catch returns False. The test below therefore only ever sees an existing file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)

            'Check on wether or not the file actually exists or not 
            If IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = sr.ReadLine()

                    If Not line Is Nothing Then
                        sData = line.Split(sSeperator)
                        objCurNode = New ListViewItem(sData)
                        ' ajoute sData a une liste et liste de données 
                        ListView1.Items.Add(objCurNode)
                    End If

                Loop Until line Is Nothing

                ' close the file 
                sr.Close()

            End If

            ' Reached only after the whole file was read. Load ignores the result.
            bRetVal = True

#Disable Warning BC42016 ' Conversion de "System.Exception" en "String".
        Catch ex As Exception
#Enable Warning BC42016 ' Conversion de "System.Exception" en "String".
        End Try

        Return (bRetVal)

    End Function

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim MenuArrayList As New ArrayList
        Dim sData() As String
        Dim objCurNode As ListViewItem
        Dim bRetVal As Boolean = False

        Try
            ' creation d'une variable(line) pour contenir les données lu à partir du fichier.
            Dim line As String = ""

            ' si le chemin est vide on prend le fichier par défaut
            If Len(sPath) = 0 Then sPath = textfile2

            'delimiter for the parse
            sSeperator = "|"

            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)

            'Check on wether or not the file actually exists or not 
            If IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = sr.ReadLine()

                    If Not line Is Nothing Then
                        sData = line.Split(sSeperator)
                        objCurNode = New ListViewItem(sData)
                        ' ajoute sData a une liste et liste de données 
                        ListView2.Items.Add(objCurNode)
                    End If

                Loop Until line Is Nothing

                ' close the file 
                sr.Close()

            End If

            bRetVal = True

#Disable Warning BC42016 ' Conversion de "System.Exception" en "String".
        Catch ex As Exception
#Enable Warning BC42016 ' Conversion de "System.Exception" en "String".
        End Try

        Return (bRetVal)

    End Function
    '-------------------------------------------------
    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged
        'On écoute quand le user sélectionne un élément sur la combobox.
        i = Colonne1.SelectedIndex
        ' On efface tout la list view
        ListView1.Items.Clear()
        ' on affiche tout les éléments qui correspond au texte écrit dans la textbox
        Dim Ligne As String
        Dim строка() As String
        'List item
        For Each Ligne In ChoixObjet
            ' on parcours ligne par ligne le fichier txt
            строка = Split(Ligne, "|")
            ' quand on trouve une ligne qui contient le texte dans la textbox
            ' on la mets dans la ListView
            If строка(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                ' Field 0 goes in the 5-pixel "Objet" column and field 1 in "Terme". Fields 2–4
                ' (image paths) and 5 (definition) sit in zero-width columns and are read back
                ' when a row is selected.
                Dim item As New ListViewItem
                item.Text = строка(0)
                item.SubItems.Add(строка(1))
                item.SubItems.Add(строка(2))
                item.SubItems.Add(строка(3))
                item.SubItems.Add(строка(4))
                item.SubItems.Add(строка(5))
                ListView1.Items.Add(item)
            End If

        Next

        ' Couleur Alterne ( NavajoWhite= oranger & GreenYellow = vert clair ) indice sub 0 (Colonne1)
        Dim О As ListView = ListView1
        ' Row 0 is NavajoWhite, row 1 GreenYellow, and so on. This is redone after every rebuild
        ' because new items start with the default colour.
        For y As Integer = 0 To ListView1.Items.Count - 1
            ' color alternates
            If (y Mod 2) = 0 Then
                О.Items(y).BackColor = Color.NavajoWhite
            Else
                О.Items(y).BackColor = Color.GreenYellow
            End If

        Next

        О = Nothing
        ' ************ Surbrillance
        ' Jump au premier item qui contient le text se trouvant au combobox element.
        ListView1.Focus()
        For a As Integer = 0 To ListView1.Items.Count - 1

            ' Exact, case-sensitive comparison, unlike the filter above, so only a row whose first
            ' field equals the picked term is selected. That selection raises
            ' ListView1.SelectedIndexChanged and loads its pictures.
            If ListView1.Items(a).SubItems(0).Text = Colonne1.Text Then
                ' we set the item.selected to true
                ListView1.Items(a).Selected = True
            Else
                ListView1.Items(a).Selected = False
            End If


        Next

    End Sub
    '
    Private Sub ListView1_clic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' Afficher l'image quand on clique sur une ligne du ListView1

        If Me.ListView1.SelectedItems.Count > 0 Then

            Dim lvi As ListViewItem = Me.ListView1.SelectedItems(0)
            ' Index 5 exists only for rows with at least six fields. Rows loaded by Fill_TreeView
            ' keep whatever field count the line had.
            Definition.Text = lvi.SubItems(5).Text
            ' A relative path resolves against the current directory, and a missing or non-image
            ' file throws. FromFile keeps the file open while the image is in use.
            RemplacerImage(Me.Image1, lvi.SubItems(2).Text)
            RemplacerImage(Me.Image2, lvi.SubItems(3).Text)
            RemplacerImage(Me.Image3, lvi.SubItems(4).Text)


            End If
    End Sub

    ''' <summary>
    ''' Also raised by keyboard moves and by the selection set in Colonne1_SelectedIndexChanged.
    ''' When only a deselection happened, SelectedItems is empty and nothing changes.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        ' Afficher l'image quand on clique sur une ligne du ListView1

        If Me.ListView1.SelectedItems.Count > 0 Then

            Dim lvi As ListViewItem = Me.ListView1.SelectedItems(0)
            Definition.Text = lvi.SubItems(5).Text
            RemplacerImage(Me.Image1, lvi.SubItems(2).Text)
            RemplacerImage(Me.Image2, lvi.SubItems(3).Text)
            RemplacerImage(Me.Image3, lvi.SubItems(4).Text)

        End If
    End Sub


    ''' <summary>
    ''' Picking an item in the combo also changes its text, so the list is rebuilt here as well as
    ''' in Colonne1_SelectedIndexChanged.
    ''' </summary>
    Private Sub Colonne1_textchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged

        'On écoute quand on écrit une lettre sur la textbox et Que si le texte écrit est inclut dans le fichier Txt
        ' Mis a jour le listbox

        ' On efface tout la list view
        ListView1.Items.Clear()
        ' on affiche tout les éléments qui correspond au texte écrit dans la textbox
        Dim Ligne As String
        Dim строка() As String
        'List item
        For Each Ligne In ChoixObjet
            ' on parcours ligne par ligne le fichier txt
            строка = Split(Ligne, "|")
            ' quand on trouve une ligne qui contient le texte dans la textbox
            ' on la mets dans la ListView
            If строка(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim item As New ListViewItem
                item.Text = строка(0)
                item.SubItems.Add(строка(1))
                item.SubItems.Add(строка(2))
                item.SubItems.Add(строка(3))
                item.SubItems.Add(строка(4))
                item.SubItems.Add(строка(5))
                ListView1.Items.Add(item)
            End If

        Next

        ' Couleur Alterne ( NavajoWhite= oranger & GreenYellow = vert clair ) indice sub 0 (Colonne1)
        Dim О As ListView = ListView1
        For y As Integer = 0 To ListView1.Items.Count - 1
            ' color alternates
            If (y Mod 2) = 0 Then
                О.Items(y).BackColor = Color.NavajoWhite
            Else
                О.Items(y).BackColor = Color.GreenYellow
            End If

        Next

        О = Nothing
    End Sub

End Class
