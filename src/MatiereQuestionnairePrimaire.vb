' Loads a pipe-separated list of subjects from a text file into a ListView, lets the user add,
' rename and delete entries through one text box, and writes the list back to the same file. Load
' fills the list once. Selecting an item copies its text into the box, which Add and Modify then
' use. Save overwrites the file from the current items. A failed read on an existing file disables
' Save, so the file is not overwritten from a partial list.
Imports System
Imports Microsoft.Win32 'REGISTRY
Imports System.IO
Public Class MatiereQuestionnairePrimaire

    Dim chemin As String
    ''' <summary>
    ''' Field initializers run when the form is constructed, so this path uses whatever chemin holds
    ''' at that moment; in VB, concatenating Nothing yields just the suffix.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt"   'Emplacement du fichier texte
    Dim i As Integer
    Dim y As Integer

    Private Sub MatiereQuestionnairePrimaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName ' AFFICHER LE NOM DU FORM
        Fill_TreeView1(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt") ' AFFICHER LISTE
    End Sub
    Private Sub MatriculeArticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The default "textfile1" is a literal string, not the field; the field is used only when an
    ''' empty path is passed.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "textfile1", Optional ByVal sSeperator As String = "|") As Boolean
        Dim split() As String

        Dim LsNewList As New ArrayList 'Stockage dans un tableau
        Dim lvi As ListViewItem
        Dim success As Boolean
        Dim FS As StreamReader
        Dim sData As String
        Dim m As Integer
        Dim i As Integer
        Dim MultiNodeVar As Integer


        Try
            sData = ""
            If Len(sPath) = 0 Then

                sPath = textfile1

            End If

            ' Whatever separator the caller passes is replaced, so lines are always split on "|".
            sSeperator = "|"

            ' A missing file makes this constructor throw, so the Exists check below never sees a
            ' missing file; the Catch reports the error and the function returns False with the
            ' list left empty.
            FS = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then


                ListView1.View = View.Details

                'modif IF en LOOP WHILE
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do


                    sData = FS.ReadLine

                    If Not (sData Is Nothing) Then
                        ' A line such as "Maths|A" gives two strings; the ListViewItem takes the
                        ' first as its Text and the rest as subitems.
                        split = sData.Split(sSeperator)
                        lvi = New ListViewItem(split)
                        ListView1.Items.Add(lvi)
                    End If

                Loop Until sData Is Nothing

                FS.Close()

            End If

            success = True


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Course List", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Blocking Save after a read error on an existing file keeps that file from being
            ' replaced by the partial list.
            If System.IO.File.Exists(sPath) Then BtnSave2.Enabled = False
        End Try
        ' Stays False when any exception was caught.
        Return success

    End Function


    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Result As DialogResult
        ' The application exits only on Yes; No leaves the form open.
        Result = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = Windows.Forms.DialogResult.Yes Then

            Application.Exit()
        End If
    End Sub


    ''' <summary>
    ''' Runs on Click and on selection change, so keyboard moves also fill the text box.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click, ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            ' Only the first column is copied, because Add and Modify work on Text alone.
            Colonne1.Text = item.Text

        End If
    End Sub
    Private Sub BtnExit_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Result As DialogResult
        Result = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = Windows.Forms.DialogResult.Yes Then

            Application.Exit()
        End If
    End Sub


    '' Bouton Add
    Private Sub BtnAdd_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd2.Click


        'Retourne l'index du premier élément correspondant à la chaîne recherchée 
        '***********************************************************************

        Dim Item As ListViewItem

        ' An empty list needs no duplicate search, so the text is added directly.
        If Me.ListView1.Items.Count = 0 Then
            ' Si la liste est vide
            Item = Me.ListView1.Items.Add(Colonne1.Text)
            Item = Nothing

        Else
            With Me.ListView1
                ' Whole-text search over subitems too.
                Item = .FindItemWithText(Colonne1.Text, True, 0, False)

                If Item IsNot Nothing Then
                    ' The Yes/No answer is not read; either button leaves the list unchanged.
                    MessageBox.Show("L'élément " + Colonne1.Text + "Existe déjà ", " Course List ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    ' Sinon on ajoute un élément
                    Item = Me.ListView1.Items.Add(Colonne1.Text)
                    Item = Nothing

                End If
            End With
        End If

        ' The box is cleared whether or not an item was added.
        Colonne1.Text = ""
    End Sub
    '' Bouton Sauvegarder
    Private Sub BtnSave_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave2.Click

        ' The file is overwritten, and each item's Text goes on its own line, so any subitems read
        ' at load are not written back.
        Dim Fs As New StreamWriter(textfile1)

        For Each Item As ListViewItem In ListView1.Items
            Fs.WriteLine(Item.Text)
        Next
        Fs.Close()


    End Sub


    '' Bouton Delete
    Private Sub BtnDelete_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete2.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)

            ' Only the first selected item is removed.
            item.Remove()


        End If

    End Sub
    '' Bouton Modifier
    Private Sub BtnModifier_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier2.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            ' Only the Text of the first selected item changes; its subitems keep their values.
            item.Text = Colonne1.Text

        End If
    End Sub


    Private Sub ListView1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
