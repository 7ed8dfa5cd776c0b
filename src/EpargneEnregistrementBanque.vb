''' <summary>
''' Keeps a list of bank records in a ListView, loading them from a pipe-separated text file at
''' startup and writing them back on save. Each row holds six columns: a position-based id followed
''' by five fields, mirrored in the text boxes Colonne1 to Colonne6. Add, modify and delete act only
''' on the ListView, and nothing reaches the file until Save runs. After load, add and modify, ids
''' are rewritten as 1..n, Colonne1 is preset to the next id and Colonne2 to today's date.
''' </summary>
Public Class EpargneEnregistrementBanque


    Dim chemin As String
    ''' <summary>
    ''' Built once when the form is created, from chemin's value at that moment, so assigning chemin
    ''' later does not change this path; Save writes here.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\ENTREPRISE\ListeBanque.txt"
    Dim i, y As Integer
    Dim item1 As ListViewItem

    Private Sub EpargneEnregistrementBanque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName


        ' Loading happens before renumbering, so ids read from the file are replaced by row
        ' positions.
        Fill_TreeView(chemin & "\SYVEBEX\ENTREPRISE\ListeBanque.txt") 'affiche notre document texte au démarrage
        Dim i As Integer
        ' With Option Strict off, i + "1" is numeric addition, so row i gets id i+1.
        For i = 0 To ListView1.Items.Count - 1 'permet la gestion automatique de l'id
            ListView1.Items(i).Text = i + 1.ToString
        Next
        ' The For loop leaves i at the item count, so with three rows this shows 4, and with an
        ' empty list it shows 1.
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = Date.Today

    End Sub
    ''' <summary>
    ''' Fills ListView1, not a tree, and returns True only when the file was read without an
    ''' exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "ListeBanque", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arItems As New ArrayList
        Fill_TreeView = False
        Try
            Dim str As String = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1 'sets the sPath variable to the default file if sPath has no value
            ' The separator argument is ignored; rows are always split on "|".
            sSeperator = "|" 'sets the sSeperator variable to "|"
            ' If the file does not exist, this constructor throws, the empty Catch swallows it,
            ' and the function returns False with the list unchanged.
            Dim r As New System.IO.StreamReader(sPath) 'creates stream to read from
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details ' palcer le composants list view
                ListView1.GridLines = True ' affiche les ligne 
                ListView1.FullRowSelect = True 'donne l'aspect sur toute sa longueur
                Dim lstitems As Windows.Forms.ListViewItem 'variable du composant list view
                Do
                    str = r.ReadLine() 'read one line of text into the variable 'str'
                    If Not str Is Nothing Then
                        Dim aStr() As String = str.Split(sSeperator) 'creates an array by splitting the variable 'str' based on the seperator

                        ' The first field becomes the row text (the id) and the rest become
                        ' subitems, so a line "1|a|b|c|d|e" gives six columns.
                        lstitems = New ListViewItem(aStr) 'Create a Item list consisting of the split array
                        ListView1.Items.Add(lstitems) 'adds it to the ListView 

                    End If
                Loop While Not str Is Nothing
                r.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Wired to Click. Disabling Add while a row is selected steers edits through Modifier; Save,
    ''' Delete and Modifier turn Add back on. Reading SubItems 1 to 5 requires each row to have at
    ''' least six columns.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        BtnAdd.Enabled = False
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            lvi = Me.ListView1.SelectedItems.Item(0)
            Colonne1.Text = lvi.Text
            Colonne2.Text = lvi.SubItems.Item(1).Text
            Colonne3.Text = lvi.SubItems.Item(2).Text
            Colonne4.Text = lvi.SubItems.Item(3).Text
            Colonne5.Text = lvi.SubItems.Item(4).Text
            Colonne6.Text = lvi.SubItems.Item(5).Text

        End If
    End Sub


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dialog As New DialogResult
        dialog = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (dialog = DialogResult.Yes) Then
            Application.Exit()
        End If

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim i As Integer
        ' Colonne1 ends as the item count here, but it is rewritten after the row is added.
        For i = 0 To ListView1.Items.Count - 1 'permet la gestion automatique de l'id
            Colonne1.Text = i + 1.ToString
        Next
        ' Both branches append the same six-column row from the text boxes.
        If ListView1.Items.Count = 0 Then
            Dim lstitems As ListViewItem 'ajoute à la list
            lstitems = ListView1.Items.Add(Colonne1.Text)
            lstitems.SubItems.Add(Colonne2.Text)
            lstitems.SubItems.Add(Colonne3.Text)
            lstitems.SubItems.Add(Colonne4.Text)
            lstitems.SubItems.Add(Colonne5.Text)
            lstitems.SubItems.Add(Colonne6.Text)
            lstitems = Nothing
        Else
            Dim lstvi As ListViewItem
            lstvi = ListView1.Items.Add(Colonne1.Text)
            lstvi.SubItems.Add(Colonne2.Text)
            lstvi.SubItems.Add(Colonne3.Text)
            lstvi.SubItems.Add(Colonne4.Text)
            lstvi.SubItems.Add(Colonne5.Text)
            lstvi.SubItems.Add(Colonne6.Text)
            lstvi = Nothing

        End If

        ' Renumbers every row by position, then presets the boxes for the next entry; with two
        ' rows before Add, the new row gets id 3 and Colonne1 shows 4.
        For i = 0 To ListView1.Items.Count - 1 'permet la gestion automatique de l'id
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = Date.Today
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True
        ' This StreamWriter overwrites the file, so the saved content is exactly the current list,
        ' one row per line in the format Fill_TreeView reads.
        Dim file As New System.IO.StreamWriter(textfile1)
        For Each lvi As ListViewItem In ListView1.Items
            file.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text)
        Next
        file.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            lvi = Me.ListView1.SelectedItems.Item(0)
            ' Ids are not renumbered here, so deleting row 2 of 3 leaves ids 1 and 3 until the
            ' next Add or Modifier.
            lvi.Remove()
        End If


    End Sub

    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        Dim i As Integer
        If ListView1.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            lvi = Me.ListView1.SelectedItems.Item(0)
            ' The id typed in Colonne1 is copied but then replaced by the renumbering below, so
            ' row order, not this value, decides the id.
            lvi.Text = Colonne1.Text
            lvi.SubItems.Item(1).Text = Colonne2.Text
            lvi.SubItems.Item(2).Text = Colonne3.Text
            lvi.SubItems.Item(3).Text = Colonne4.Text
            lvi.SubItems.Item(4).Text = Colonne5.Text
            lvi.SubItems.Item(5).Text = Colonne6.Text
        End If
        ' Runs even with no selection, still resetting the boxes for a new entry.
        For i = 0 To ListView1.Items.Count - 1 'permet la gestion automatique de l'id
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = Date.Today
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
    End Sub

End Class
