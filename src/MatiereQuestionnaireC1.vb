Option Strict Off
Option Explicit On

Public Class MatiereQuestionnaireC1
    Dim chemin As String
    ''' <summary>
    ''' chemin is still unset when this initializer runs, so the path begins with the backslash and
    ''' resolves from the root of the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt"
    Dim i, y As Integer
    'Creation Variable
    Private Sub MatiereQuestionnaireC1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the title set in the designer.
        Me.Text = My.Application.Info.AssemblyName
        'FONCTION DE LECTURE DU FICHIER ET AFFICHAGE DANS LA LISTVIEW
        If Not Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt", "|") Then
            MessageBox.Show("Impossible de lire le fichier " & textfile1, " Course List ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            BtnSave2.Enabled = False
        End If

    End Sub
    Private Sub MatriculeArticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Returns True when the whole file was read or there is no file (the list then stays empty);
    ''' a read error is swallowed and gives False.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "textfile1", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrLine() As String
        Dim alQty As New ArrayList()
        Dim bolRet As Boolean = False
        Try
            Dim liXferItem As ListViewItem
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' A file that exists but cannot be read makes the reader below throw, so the function
            ' returns False and the list stays empty.
            If System.IO.File.Exists(sPath) Then
                'the specified file exists
                Dim stmReader As New System.IO.StreamReader(sPath)
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = stmReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Each field after the first becomes a subitem. Only the first field is
                        ' shown and saved, so "Maths|Ch1" loads as "Maths" and is saved back as
                        ' "Maths".
                        arrLine = sLine.Split(sSeperator)
                        liXferItem = New ListViewItem(arrLine)
                        ListView1.Items.Add(liXferItem)
                    End If
                Loop Until sLine Is Nothing
                stmReader.Close()
            End If
            bolRet = True
        Catch ex As Exception
        End Try
        Return bolRet
    End Function 'Fill_TreeView1
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As DialogResult = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Copies the clicked or newly selected entry into the text box so Modifier can rename it
    ''' from there.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.Click, ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            'if user has clicked on some item in listview then Item variable
            'will contain information about that item
            Dim Item As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = Item.Text
        End If
    End Sub

    Private Sub BtnExit_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As DialogResult = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub BtnAdd_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd2.Click
        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem = ListView1.Items.Add(Colonne1.Text)
            item = Nothing


        Else
            ' Exact match, ignoring case, on the entry text or any of its subitems.
            With ListView1
                'Il est par la suite possible d'utiliser FindItemWithText pour voir si l'élément existe déjà dans la liste
                If Not .FindItemWithText(Colonne1.Text, True, 0, False) Is Nothing Then


                    Dim message As String = "L'élément " & Colonne1.Text & "Existe déjà "
                    ' The Yes/No answer is ignored; nothing is added either way.
                    MessageBox.Show(message, " Course List ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    Dim item As ListViewItem = ListView1.Items.Add(Colonne1.Text)
                    item = Nothing
                End If
            End With
        End If
        ' Cleared even when the entry was refused.
        Colonne1.Text = ""
    End Sub
    Private Sub BtnSave_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave2.Click
        ' Rewrites the whole file from the grid, so removals and renames take effect only here.
        Dim Fichier As New System.IO.StreamWriter(textfile1)
        For Each lvItem As ListViewItem In ListView1.Items
            Fichier.WriteLine(lvItem.Text)
        Next
        Fichier.Close()
    End Sub
    Private Sub BtnDelete_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete2.Click
        If ListView1.SelectedItems.Count > 0 Then
            'if user has clicked on some item in listview then Item variable
            'will contain information about that item
            Dim Item As ListViewItem = ListView1.SelectedItems(0)
            Item.Remove()
        End If
    End Sub

    Private Sub BtnModifier_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier2.Click
        If ListView1.SelectedItems.Count > 0 Then
            'if user has clicked on some item in listview then Item variable
            'will contain information about that item
            Dim Item As ListViewItem = ListView1.SelectedItems(0)
            Item.Text = Colonne1.Text
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub
End Class
