' Lets the user search a pipe-delimited partner file and view one partner's details. The file's
' lines are read once into ChoixObjet when the form is created. On load, two loaders fill
' ListView1 and ListView2 with every line, one field per column, and the combo box Colonne1 gets
' fixed keywords plus each line's first field. Typing in or picking from Colonne1 rebuilds
' ListView1 from ChoixObjet with only the matching lines. Selecting a row shows its sixth field in
' Definition and passes its third to fifth fields to RemplacerImage.
Imports System.IO


Public Class RecherchePartenaire
    Dim chemin As String
    ''' <summary>
    ''' Fallback paths used by Fill_TreeView and Fill_TreeView2 when they receive an empty path;
    ''' both name the same file that ChoixObjet reads.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\ENTREPRISE\PartenairePublicite.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\ENTREPRISE\PartenairePublicite.txt"
    ''' <summary>
    ''' Read as a field initializer, so the file is loaded when the form is constructed, before Load
    ''' runs, and a missing file makes construction throw. All later filtering works on this
    ''' snapshot, not on the file.
    ''' </summary>
    Dim ChoixObjet() As String = File.ReadAllLines(chemin + "\SYVEBEX\ENTREPRISE\PartenairePublicite.txt")
    ''' <summary>
    ''' i is also overwritten by Colonne1_SelectedIndexChanged; the loops below declare their own i
    ''' and y, which shadow these fields inside those loops.
    ''' </summary>
    Dim i, y As Integer
    Dim item1, item2 As ListViewItem

    Dim sapi

    Private Sub RecherchePartenaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Both loaders read the same file, so ListView1 and ListView2 start with identical rows;
        ' ListView1 is later replaced by filtered results while ListView2 keeps the full list.
        Fill_TreeView(chemin + "\SYVEBEX\ENTREPRISE\PartenairePublicite.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin + "\SYVEBEX\ENTREPRISE\PartenairePublicite.txt", "|")


        'This will make the TextBox look up words in the collection.
        Colonne1.Items.Add("gestion")
        Colonne1.Items.Add("tic")
        Colonne1.Items.Add("informatique")
        Colonne1.Items.Add("couture")
        Colonne1.Items.Add("hotel")
        Colonne1.Items.Add("restaurant")
        Colonne1.Items.Add("boutique")
        Colonne1.Items.Add("quincaillerie")
        Colonne1.Items.Add("commerce")
        Colonne1.Items.Add("alimentation")
        Colonne1.Items.Add("comptabilité")
        Colonne1.Items.Add("éducation")
        Colonne1.Items.Add("education")
        Colonne1.Items.Add("habillement")
        Colonne1.Items.Add("auto école")
        Colonne1.Items.Add("formation")
        Colonne1.Items.Add("centre de formation")

        ' Appends the first field of every line after the fixed keywords; duplicates are not
        ' removed, so a name already in the list appears twice.
        For Each line As String In ChoixObjet
            'separate the the word from the alternative with the symbole of pipe 
            Dim mot() As String = Split(line, "|")

            item1 = ListView1.Items(i)

            'Load Colonne1 avec la premiere colonne du fichier

            Colonne1.Items.Add(mot(0))

        Next

        'for coulors
        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            ' Even rows get NavajoWhite and odd rows GreenYellow, so rows 0, 1 and 2 become
            ' NavajoWhite, GreenYellow and NavajoWhite.
            If i Mod 2 = 0 Then
                ListView1.Items(i).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(i).BackColor = Color.GreenYellow
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one ListView1 row per line of the file, and each |-separated field becomes a column in
    ''' order, with the first field as the item text. Returns True after reading, or False if any
    ''' exception occurs, because the Catch discards it; rows added before the failure stay.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrArrayList As New ArrayList
        Dim bReturn As Boolean = False
        Dim toulignArray(), Item As String
        Dim objReader As System.IO.StreamReader
        Dim lvi As ListViewItem
        Try

            Item = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so callers cannot choose another
            ' delimiter.
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop; an empty line still yields a one-column row.
                Do
                    Item = objReader.ReadLine()
                    If Not Item Is Nothing Then
                        toulignArray = Item.Split(sSeperator)
                        lvi = New ListViewItem(toulignArray)
                        ListView1.Items.Add(lvi)
                    End If

                Loop Until Item Is Nothing
                objReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn

    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrArrayList As New ArrayList
        Dim bReturn As Boolean = False
        Dim toulignArray(), Item As String
        Dim objReader As System.IO.StreamReader
        Dim lvi As ListViewItem
        Try

            Item = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    Item = objReader.ReadLine()
                    If Not Item Is Nothing Then
                        toulignArray = Item.Split(sSeperator)
                        lvi = New ListViewItem(toulignArray)
                        ListView2.Items.Add(lvi)
                    End If

                Loop Until Item Is Nothing
                objReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn

    End Function



    '************************** CHOISIR UN MOT DANS LA COMBOBOX *************************
    'C'est la procedure qui permet de selectionner le mot a partir de choix
    '*********************************************************************

    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged
        ' Stores the chosen index in the shared field i.
        i = Colonne1.SelectedIndex

        ListView1.Items.Clear()

        For Each line As String In ChoixObjet
            'separate the the word from the alternative with the symbole of pipe 
            Dim mot() As String = Split(line, "|")

            ' Case-insensitive substring match on the first field: typing "rest" keeps a line
            ' starting "Restaurant Le Soleil". Each matching line needs at least six fields, or
            ' mot(5) throws.
            If mot(0).ToLower().Contains(Colonne1.Text.ToLower) Then

                ' Adding subitem in my ListView

                Dim item As ListViewItem = New ListViewItem
                item.Text = mot(0)
                item.SubItems.Add(mot(1))
                item.SubItems.Add(mot(2))
                item.SubItems.Add(mot(3))
                item.SubItems.Add(mot(4))
                item.SubItems.Add(mot(5))


                ListView1.Items.Add(item)



            End If
        Next

        'for coulors
        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            If i Mod 2 = 0 Then
                ListView1.Items(i).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(i).BackColor = Color.GreenYellow
            End If
        Next
        ListView1.Focus()
        ' Selection uses an exact, case-sensitive comparison, unlike the filter above: with
        ' "hotel" chosen, a row named "Hotel hotel" is listed but not selected. Setting Selected
        ' raises ListView1_SelectedIndexChanged, which fills in the details.
        For y As Integer = 0 To ListView1.Items.Count - 1

            If (ListView1.Items(y).SubItems(0).Text = Colonne1.Text) Then
                ListView1.Items(y).Selected = True
            Else
                ListView1.Items(y).Selected = False
            End If

        Next y

    End Sub


    ''' <summary>
    ''' Click and SelectedIndexChanged run the same body, so the details refresh both when the user
    ''' clicks the selected row again and when the selection changes in code.
    ''' </summary>
    Private Sub ListView1_clic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem
            item = ListView1.SelectedItems(0)

            ' Column indexes follow the file's field order: field 6 (index 5) is the description
            ' text, and fields 3 to 5 go to the three images.
            Definition.Text = item.SubItems(5).Text

            RemplacerImage(Image1, item.SubItems(2).Text)
            RemplacerImage(Image2, item.SubItems(3).Text)
            RemplacerImage(Image3, item.SubItems(4).Text)

        End If
    End Sub


    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem
            item = ListView1.SelectedItems(0)

            Definition.Text = item.SubItems(5).Text

            RemplacerImage(Image1, item.SubItems(2).Text)
            RemplacerImage(Image2, item.SubItems(3).Text)
            RemplacerImage(Image3, item.SubItems(4).Text)

        End If
    End Sub


    '******************************* RECHERCHER UN MOT POUR OBTENIR LA ZONE DE RECHERCHE *********************
    'c'est la procedure qui permet de chercher un mot dans la liste des partenaires
    '*********************************************************************
    Private Sub Colonne1_textchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged

        ' Rebuilds ListView1 on every keystroke. Picking an item also changes Colonne1's text, so
        ' this runs as well as Colonne1_SelectedIndexChanged, and each rebuilds the list with the
        ' same filter.
        ListView1.Items.Clear()



        For Each line As String In ChoixObjet
            'separate the the word from the alternative with the symbole of pipe 
            Dim mot() As String = Split(line, "|")

            If mot(0).ToLower().Contains(Colonne1.Text.ToLower) Then

                ' Adding subitem in my ListView

                Dim item As ListViewItem = New ListViewItem
                item.Text = mot(0)
                item.SubItems.Add(mot(1))
                item.SubItems.Add(mot(2))
                item.SubItems.Add(mot(3))
                item.SubItems.Add(mot(4))
                item.SubItems.Add(mot(5))


                ListView1.Items.Add(item)

            End If
        Next

        'for coulors
        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            If i Mod 2 = 0 Then
                ListView1.Items(i).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(i).BackColor = Color.GreenYellow
            End If
        Next

    End Sub
End Class
