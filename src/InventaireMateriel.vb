Public Class InventaireMateriel

    Dim chemin As String
    Private textfile1 As String = chemin + "\SYVEBEX\Gestion\InventaireMateriel.txt"
    Private textfile2 As String = chemin + "\SYVEBEX\Gestion\DesignationInventaireMateriel.txt" 'vient de chercher la designation dans un fichier texte et la mettre en combox
    ''' <summary>
    ''' These files are read when the form is built, before Load. A missing designation file makes
    ''' form creation throw; a missing inventory file is read as empty.
    ''' </summary>
    Private listeArticle() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Gestion\DesignationInventaireMateriel.txt") 'lis le contenu du fichier texte de gestion 
    Private GestionBoutique() As String = If(IO.File.Exists(chemin + "\SYVEBEX\Gestion\InventaireMateriel.txt"), IO.File.ReadAllLines(chemin + "\SYVEBEX\Gestion\InventaireMateriel.txt"), New String() {}) 'lis le contenu du fichier texte de gestion 
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim item5 As ListViewItem
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The shop inventory (InventaireBoutique) is this form on its own inventory and article files.
    ''' </summary>
    Protected Sub New(ByVal inventaire As String, ByVal articles As String)
        InitializeComponent()
        textfile1 = inventaire
        textfile2 = articles
        listeArticle = IO.File.ReadAllLines(articles)
        GestionBoutique = If(IO.File.Exists(inventaire), IO.File.ReadAllLines(inventaire), New String() {})
    End Sub

    Private Sub InventaireMateriel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(textfile1, "|") 'POUR LA LISTE DES ARTICLES
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(textfile2, "|") 'POUR LA LISTE DES ARTICLES

        ' The combo is filled in file order, matching the rows Fill_TreeView2 put in ListView2.
        For Each line As String In listeArticle
            Dim array() As String = Split(line, "|")
            item2 = ListView2.Items(y)
            Colonne2.Items.Add(array(1))
        Next
        Colonne1.Text = Date.Today
    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "InventaireBoutique.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Parts() As String 'Variable to hold individual parts of the line
        Dim ItemsList As New ArrayList 'Arraylist used to hold each subitem
        Dim Worked As Boolean = False           'holds success of this function

        Try
            Dim sLine As String = "" 'holds each currently being processed
            Dim FileIn As System.IO.StreamReader 'filestream to read from
            Dim Item As ListViewItem 'item to be added to listview

            ' An empty path falls back to the inventory file.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is always replaced by "|".
            sSeperator = "|" 'our seperator 

            ' The reader is opened before the Exists test. A missing file throws here, the Catch
            ' takes it, and the function returns False with the list left empty.
            FileIn = New System.IO.StreamReader(sPath) 'open file for reading
            If System.IO.File.Exists(sPath) = True Then 'make sure file exists first
                ListView1.View = View.Details 'set the correct view
                ListView1.GridLines = True 'show grid lines for each subitem
                ListView1.FullRowSelect = True 'select entire row
                Do
                    sLine = FileIn.ReadLine 'read the line
                    If Not sLine Is Nothing Then 'if the line is good...
                        Parts = sLine.Split(sSeperator) 'break it into its parts
                        Item = New ListViewItem(Parts) 'create a new listview item 
                        ListView1.Items.Add(Item) 'add the item to the listview
                    End If
                Loop Until sLine Is Nothing 'loop until done

                FileIn.Close() 'close our filestream

            End If

            Worked = True 'we succeeded

        Catch ex As Exception

        End Try
        Return Worked
    End Function

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeArticle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Parts() As String 'Variable to hold individual parts of the line
        Dim ItemsList As New ArrayList 'Arraylist used to hold each subitem
        Dim Worked As Boolean = False           'holds success of this function

        Try
            Dim sLine As String = "" 'holds each currently being processed
            Dim FileIn As System.IO.StreamReader 'filestream to read from
            Dim Item As ListViewItem 'item to be added to listview

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|" 'our seperator 

            FileIn = New System.IO.StreamReader(sPath) 'open file for reading
            If System.IO.File.Exists(sPath) = True Then 'make sure file exists first
                ListView2.View = View.Details 'set the correct view
                ListView2.GridLines = True 'show grid lines for each subitem
                ListView2.FullRowSelect = True 'select entire row
                Do
                    sLine = FileIn.ReadLine 'read the line
                    If Not sLine Is Nothing Then 'if the line is good...
                        Parts = sLine.Split(sSeperator) 'break it into its parts
                        Item = New ListViewItem(Parts) 'create a new listview item 
                        ListView2.Items.Add(Item) 'add the item to the listview
                    End If
                Loop Until sLine Is Nothing 'loop until done

                FileIn.Close() 'close our filestream

            End If

            Worked = True 'we succeeded

        Catch ex As Exception

        End Try
        Return Worked
    End Function

    ''' <summary>
    ''' Add stays disabled after picking a row until Save, Remove or Modifier enables it again.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.Click
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then 'see if its worth a click
            Dim Item As ListViewItem 'selected item
            Item = ListView1.SelectedItems(0) 'get selected item
            Colonne1.Text = Item.Text 'put name in text box
            Colonne2.Text = Item.SubItems(1).Text 'put name in text box
            Colonne3.Text = Item.SubItems(2).Text 'put name in text box
            Colonne4.Text = Item.SubItems(3).Text 'put name in text box
            Colonne5.Text = Item.SubItems(4).Text 'put name in text box
            ' Colonne3 is set first because its handler overwrites Colonne6. Setting Colonne6
            ' afterwards keeps the stored value.
            Colonne6.Text = Item.SubItems(5).Text 'put name in text box
            Colonne7.Text = Item.SubItems(6).Text 'put name in text box
            ' Setting Colonne4 and Colonne7 above fires their handlers, which recompute totals and
            ' may show the quantity message. The stored totals assigned from here on are what
            ' remain shown.
            Colonne8.Text = Item.SubItems(7).Text 'put name in text box
            Colonne9.Text = Item.SubItems(8).Text 'put name in text box
            Colonne10.Text = Item.SubItems(9).Text 'put name in text box
            Colonne11.Text = Item.SubItems(10).Text 'put name in text box
            Colonne12.Text = Item.SubItems(11).Text 'put name in text box
            Colonne13.Text = Item.SubItems(12).Text 'put name in text box
            Colonne14.Text = Item.SubItems(13).Text 'put name in text box

        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Response As DialogResult 'Déclaration des variables.
        Response = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question) ' Affiche le message.
        If Response = DialogResult.Yes Then ' Si l'utilisateur clique sur Oui.
            Application.Exit()
        End If
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        If ListView1.Items.Count = 0 Then 'on test si la Listview est vide pour créer le premier item qui deviendra SubItems(0)
            Dim Item As ListViewItem 'on créer un item qui prendra l'élément du combobox
            ' This order sets the field order that BtnSave writes and that the Click handler reads
            ' back.
            Item = ListView1.Items.Add(Colonne1.Text) 'index(0) c'est le premier item du combobox
            Item.SubItems.Add(Colonne2.Text) 'index(1)
            Item.SubItems.Add(Colonne3.Text) 'index(2)
            Item.SubItems.Add(Colonne4.Text) 'index(3)
            Item.SubItems.Add(Colonne5.Text) 'index(4)
            Item.SubItems.Add(Colonne6.Text) 'index(5)
            Item.SubItems.Add(Colonne7.Text) 'index(6)
            Item.SubItems.Add(Colonne8.Text) 'index(7)
            Item.SubItems.Add(Colonne9.Text) 'index(8)
            Item.SubItems.Add(Colonne10.Text) 'index(9)
            Item.SubItems.Add(Colonne11.Text) 'index(10)
            Item.SubItems.Add(Colonne12.Text) 'index(11)
            Item.SubItems.Add(Colonne13.Text) 'index(12)
            Item.SubItems.Add(Colonne14.Text) 'index(13)
            Item = Nothing
        Else
            Dim Item As ListViewItem 'on créer un item qui prendra l'élément du combobox
            Item = ListView1.Items.Add(Colonne1.Text) 'index(0) c'est le premier item du combobox on ajoute à l'index 0 
            Item.SubItems.Add(Colonne2.Text) 'index(1)
            Item.SubItems.Add(Colonne3.Text) 'index(2)
            Item.SubItems.Add(Colonne4.Text) 'index(3)
            Item.SubItems.Add(Colonne5.Text) 'index(4)
            Item.SubItems.Add(Colonne6.Text) 'index(5)
            Item.SubItems.Add(Colonne7.Text) 'index(6)
            Item.SubItems.Add(Colonne8.Text) 'index(7)
            Item.SubItems.Add(Colonne9.Text) 'index(8)
            Item.SubItems.Add(Colonne10.Text) 'index(9)
            Item.SubItems.Add(Colonne11.Text) 'index(10)
            Item.SubItems.Add(Colonne12.Text) 'index(11)
            Item.SubItems.Add(Colonne13.Text) 'index(12)
            Item.SubItems.Add(Colonne14.Text) 'index(13)
            Item = Nothing
        End If


        'remettre les colonnes à vide apres l'ajout 
        Colonne1.Text = Date.Today
        Colonne2.SelectedIndex = -1
        Colonne2.Text = ""
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
        Colonne7.Text = ""
        Colonne8.Text = ""
        Colonne9.Text = ""
        Colonne10.Text = ""
        Colonne11.Text = ""
        Colonne12.Text = ""
        Colonne13.Text = ""
        ' Colonne14 is cleared last because clearing Colonne4 or Colonne7 runs its handler, which
        ' writes "RAS" into it.
        Colonne14.Text = ""
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True
        ' The file is rewritten from the list each time. Rows removed or modified change on disk
        ' only here.
        Dim FileOut As New System.IO.StreamWriter(textfile1) 'open for writing 
        Dim Item As ListViewItem 'item to be added to file 'pour la sauvegarde
        For Each Item In ListView1.Items 'loop through all the items
            ' Every row needs 14 fields. A shorter row loaded from the file makes SubItems(13)
            ' throw after the file has already been emptied. A "|" typed into a box splits into
            ' extra fields on reload.
            FileOut.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text) 'write the item line
        Next
        FileOut.Close() 'close the filestream
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        ' Only the first selected row is removed.
        If ListView1.SelectedItems.Count > 0 Then 'see if its worth a click
            Dim Item As ListViewItem 'our item to remove
            Item = ListView1.SelectedItems(0) 'get selected item
            Item.Remove() 'remove the item
        End If
    End Sub

    Private Sub BtnModifier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnModifier.Click

        BtnAdd.Enabled = True
        ' Only the first selected row is updated. The boxes are cleared even when nothing is
        ' selected.
        If ListView1.SelectedItems.Count > 0 Then 'see if its worth a click
            Dim Item As ListViewItem 'our item to modify
            Item = ListView1.SelectedItems(0) 'get selected item
            Item.Text = Colonne1.Text
            Item.SubItems(1).Text = Colonne2.Text
            Item.SubItems(2).Text = Colonne3.Text
            Item.SubItems(3).Text = Colonne4.Text
            Item.SubItems(4).Text = Colonne5.Text
            Item.SubItems(5).Text = Colonne6.Text
            Item.SubItems(6).Text = Colonne7.Text
            Item.SubItems(7).Text = Colonne8.Text
            Item.SubItems(8).Text = Colonne9.Text
            Item.SubItems(9).Text = Colonne10.Text
            Item.SubItems(10).Text = Colonne11.Text
            Item.SubItems(11).Text = Colonne12.Text
            Item.SubItems(12).Text = Colonne13.Text
            Item.SubItems(13).Text = Colonne14.Text
        End If

        'remettre les colonnes à vide apres la modification 
        Colonne1.Text = Date.Today
        ' Clearing Colonne3, Colonne4 and Colonne7 fires handlers that write zeros into later
        ' boxes. Those boxes are cleared afterwards for that reason.
        Colonne2.SelectedIndex = -1
        Colonne2.Text = ""
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
        Colonne7.Text = ""
        Colonne8.Text = ""
        Colonne9.Text = ""
        Colonne10.Text = ""
        Colonne11.Text = ""
        Colonne12.Text = ""
        Colonne13.Text = ""
        Colonne14.Text = ""
    End Sub

    Private Sub Colonne2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne2.SelectedIndexChanged
        'recuperation du prix unitaire
        i = Colonne2.SelectedIndex 'recuperer l'index de la designation
        If i = -1 Then Exit Sub
        ' Combo index i is used as a row index into ListView2, so both must be filled from the
        ' designation file in the same order. Sorting or filtering either one breaks the price
        ' lookup.
        item1 = ListView2.Items(i) 'Pour trouver le prix 
        ' Field 4 of the designation line fills both unit prices, field 3 fills Colonne11 and
        ' field 8 the alert. Each line therefore needs at least 9 fields, or SubItems(8) throws.
        Colonne3.Text = item1.SubItems(4).Text
        Colonne6.Text = item1.SubItems(4).Text
        Colonne11.Text = item1.SubItems(3).Text
        'element alerte
        StockAlerte.Text = item1.SubItems(8).Text
        ' This only runs when ListView3 has rows. Colonne15 takes the first column of its last
        ' row.
        If ListView3.Items.Count > 0 Then
            item3 = ListView3.Items(y) 'POUR LA PERTE
            Colonne15.Text = ListView3.Items(ListView3.Items.Count - 1).Text
        End If
        ' Order matters: Colonne9 (lost quantity) must be computed before Colonne10 and Colonne12,
        ' which read it, and Colonne13 comes last. Example: PU 12, Qté I 10, Qté F 7, PUF 5 gives
        ' Total 120, Total final 84, lost 3, loss value 36, 15 at the final price and a difference
        ' of 21.
        Colonne8.Text = Val(Colonne6.Text) * Val(Colonne7.Text)
        Colonne5.Text = Val(Colonne3.Text) * Val(Colonne4.Text)
        Colonne9.Text = Val(Colonne4.Text) - Val(Colonne7.Text)
        Colonne10.Text = Val(Colonne3.Text) * Val(Colonne9.Text)
        Colonne12.Text = Val(Colonne9.Text) * Val(Colonne11.Text)
        Colonne13.Text = Val(Colonne10.Text) - Val(Colonne12.Text)
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView1.ColumnClick, ListView4.ColumnClick, ListView2.ColumnClick, ListView3.ColumnClick
        ' Clicking a column in any of the four lists toggles the order of ListView1 only. It sorts
        ' on the first column as plain text, so dates sort by characters, not chronologically.
        If ListView1.Sorting = SortOrder.Ascending Then
            ListView1.Sorting = SortOrder.Descending
        Else
            ListView1.Sorting = SortOrder.Ascending
        End If
        ' SORT! 
        ListView1.Sort()
    End Sub

    ''' <summary>
    ''' Sets the status column from the counted (Colonne7) and initial (Colonne4) quantities: an
    ''' equal quantity is "RAS" and a smaller one "Manquant" (a larger one also reads "RAS").
    ''' </summary>
    Private Sub MarquerEtat()
        If Val(Colonne7.Text) < Val(Colonne4.Text) Then
            Colonne14.Text = "Manquant"
        Else
            Colonne14.Text = "RAS"
        End If
    End Sub

    Private Sub Colonne7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne7.TextChanged
        ' A quantity larger than the initial one is refused below.
        MarquerEtat()
        If Val(Colonne7.Text) > Val(Colonne4.Text) Then
            MsgBox("Cette quantité est supérieure à la quantité initiale")
            ' Setting the text re-enters this handler with 0, which sets the flag and totals for 0
            ' before this call continues.
            Colonne7.Text = 0
        End If
        ' Val reads only the leading number, so empty or non-numeric text counts as 0, and "2,5"
        ' reads as 2.
        If Val(Colonne7.Text) <= Val(Colonne4.Text) Then
            Colonne8.Text = Val(Colonne6.Text) * Val(Colonne7.Text)
            Colonne5.Text = Val(Colonne3.Text) * Val(Colonne4.Text)
            Colonne9.Text = Val(Colonne4.Text) - Val(Colonne7.Text)
            Colonne10.Text = Val(Colonne3.Text) * Val(Colonne9.Text)
            Colonne12.Text = Val(Colonne9.Text) * Val(Colonne11.Text)
            Colonne13.Text = Val(Colonne10.Text) - Val(Colonne12.Text)
        End If
    End Sub

    Private Sub Colonne4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne4.TextChanged
        MarquerEtat()
        Colonne8.Text = Val(Colonne6.Text) * Val(Colonne7.Text)
        Colonne5.Text = Val(Colonne3.Text) * Val(Colonne4.Text)
        Colonne9.Text = Val(Colonne4.Text) - Val(Colonne7.Text)
        Colonne10.Text = Val(Colonne3.Text) * Val(Colonne9.Text)
        Colonne12.Text = Val(Colonne9.Text) * Val(Colonne11.Text)
        Colonne13.Text = Val(Colonne10.Text) - Val(Colonne12.Text)
    End Sub

    Private Sub Colonne3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne3.TextChanged
        ' Setting Colonne6 fires its handler, which refreshes Total final.
        Colonne6.Text = Val(Colonne3.Text)
    End Sub

    Private Sub Colonne11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne11.TextChanged
        Colonne12.Text = Val(Colonne9.Text) * Val(Colonne11.Text)
    End Sub

    Private Sub Colonne6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne6.TextChanged
        Colonne8.Text = Val(Colonne7.Text) * Val(Colonne6.Text)
    End Sub
End Class
