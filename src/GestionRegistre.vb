''' <summary>
''' Common code of the management registers (designations, suppliers, ledgers, bank operations,
''' subjects, classes, timetables), on the pattern of the savings registers: Add, Modifier or Remove
''' a row of ListView1, Save rewrites the "|" file. Each form names its file (textfile1) in its own
''' Load, which runs before the file is read; its fields are Colonne1, Colonne2... in the order of
''' the
''' file's columns. Colonne1 is the Id, renumbered from 1.
''' </summary>
Public MustInherit Class GestionRegistre
    Inherits System.Windows.Forms.Form

    Protected textfile1 As String
    ''' <summary>Number of the ColonneN that takes today's date for a new row (0: none).</summary>
    Protected ColonneDate As Integer = 2
    ''' <summary>Fields that Add refuses to leave empty.</summary>
    Protected Requis As New List(Of Control)
    Private Colonnes As New List(Of Control)

    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnModifier As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView

    ''' <summary>The lines of a "|" file, each split into its fields.</summary>
    Public Shared Function Lire(ByVal fichier As String) As List(Of String())
        Dim lignes As New List(Of String())
        For Each ligne As String In IO.File.ReadAllLines(fichier)
            lignes.Add(Split(ligne, "|"))
        Next
        Return lignes
    End Function

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e) 'le Load du formulaire donne textfile1 et remplit ses listes
        Dim k As Integer = 1
        Do While Controls.ContainsKey("Colonne" & k)
            Colonnes.Add(Controls("Colonne" & k))
            k += 1
        Loop
        For Each ligne As String() In Lire(textfile1)
            ListView1.Items.Add(New ListViewItem(ligne))
        Next
        Vider()
    End Sub

    ''' <summary>Renumbers the rows from 1, proposes the next Id and clears the fields.</summary>
    Private Sub Vider()
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1
        Next
        For Each c As Control In Colonnes
            If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = -1
            c.Text = ""
        Next
        Colonnes(0).Text = i + 1
        If ColonneDate > 0 Then Colonnes(ColonneDate - 1).Text = Date.Today
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        For Each c As Control In Requis
            If c.Text = "" Then
                MsgBox("Veuillez remplir tous les champs obligatoires")
                Exit Sub
            End If
        Next
        Dim item As ListViewItem = ListView1.Items.Add(Colonnes(0).Text)
        For k As Integer = 1 To Colonnes.Count - 1
            item.SubItems.Add(Colonnes(k).Text)
        Next
        Vider()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True
        Dim file As New System.IO.StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            Dim champs As New List(Of String)
            For Each champ As ListViewItem.ListViewSubItem In item.SubItems
                champs.Add(champ.Text)
            Next
            file.WriteLine(Join(champs.ToArray(), "|"))
        Next
        file.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems(0).Remove()
        End If
    End Sub

    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            For k As Integer = 0 To Colonnes.Count - 1
                item.SubItems(k).Text = Colonnes(k).Text
            Next
        End If
        Vider()
    End Sub

    ''' <summary>
    ''' Picking a row fills the fields; Add stays disabled until Save, Remove or Modifier.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            For k As Integer = 0 To Colonnes.Count - 1
                Colonnes(k).Text = item.SubItems(k).Text
            Next
        End If
    End Sub

End Class
