' Builds a searchable glossary form from a pipe-separated text file whose lines hold a term, a
' second field and a definition. The form load fills two list views and the combo box Colonne1
' from that file. Typing in or picking from Colonne1 rebuilds ListView1 from the lines cached in
' ChoixObjet, keeping those whose term contains the combo text. Selecting a row shows its third
' column in Definition. Rows are recoloured after every rebuild, and the field i is reused as the
' loop counter by several handlers.
Imports System.IO

Public Class FSearch

    Private chemin As String

    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\BDSearch.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\BDSearch.txt"
    ''' <summary>
    ''' Read once when the form instance is built, so the filtering handlers never see later edits
    ''' to the file, and a missing file fails construction before Load runs.
    ''' </summary>
    Private ChoixObjet() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\F1F5\BDSearch.txt")
    ''' <summary>
    ''' Shared loop counter; each handler overwrites it, so its value never carries meaning from one
    ''' event to the next.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim sapi

    Private Sub FSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Both list views are filled from the same file, giving ListView1 and ListView2 identical
        ' rows at start-up.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\F1F5\BDSearch.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\F1F5\BDSearch.txt", "|")

        ' The four fixed subjects come first, then one entry per file line, holding each line's
        ' term.
        Colonne1.Items.Add("chemistry")
        Colonne1.Items.Add("biology")
        Colonne1.Items.Add("physics")
        Colonne1.Items.Add("economics")

        For Each LineElement As String In ChoixObjet
            ' ce qui est avant la symbole "|"
            Dim SplitLine() As String = Split(LineElement, "|")
            item1 = ListView1.Items(i)
            Colonne1.Items.Add(SplitLine(0))
        Next

        ' Even-indexed rows get NavajoWhite and odd ones GreenYellow, so rows 0, 1, 2 alternate as
        ' NavajoWhite, GreenYellow, NavajoWhite.
        With ListView1
            For i = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With


    End Sub
    ''' <summary>
    ''' Returns True after reading the file and False when opening or reading throws. In that case
    ''' the exception is swallowed and rows already added stay in ListView1.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim aCollection As New ArrayList()
        Dim aItem As ListViewItem
        Dim bReturnValue As Boolean = False
        Dim sReader As IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile1

            ' Whatever separator the caller passes, lines are always split on the pipe.
            sSeperator = "|"

            sReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = sReader.ReadLine
                    If sLine IsNot Nothing Then
                        ' Each field becomes a column. "acid|chemistry|a proton donor" gives text
                        ' "acid" and two subitems.
                        aItem = New ListViewItem(sLine.Split(sSeperator))
                        ListView1.Items.Add(aItem)
                    End If
                Loop While Not sLine Is Nothing
                sReader.Close()
            End If
            bReturnValue = True
        Catch sExp As Exception
        End Try
        Return bReturnValue
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView but targets ListView2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim aCollection As New ArrayList()
        Dim aItem As ListViewItem
        Dim bReturnValue As Boolean = False
        Dim sReader As IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"

            sReader = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = sReader.ReadLine
                    If sLine IsNot Nothing Then
                        aItem = New ListViewItem(sLine.Split(sSeperator))
                        ListView2.Items.Add(aItem)
                    End If
                Loop While Not sLine Is Nothing
                sReader.Close()
            End If
            bReturnValue = True
        Catch sExp As Exception
        End Try
        Return bReturnValue
    End Function
    '''''''''''''''''''''''''''COULEUR CHAQUE 2 LIGNE D'UN COULEUR'''''''''''''''''''''''''''

    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged
        i = Colonne1.SelectedIndex
        Dim item As ListViewItem
        ' Rebuilds from the cached lines instead of the file, so every line needs at least three
        ' pipe fields or the indexing below throws.
        ListView1.Items.Clear()

        For Each LineElement As String In ChoixObjet
            ' ce qui est avant la symbole "|"
            Dim SplitLine() As String = Split(LineElement, "|")

            ' The match is a case-insensitive substring test. Text "bio" keeps both "Biology|..."
            ' and "microbiology|...".
            If SplitLine(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                ' ajout des itemview dans listview
                item = New ListViewItem
                item.Text = SplitLine(0)
                item.SubItems.Add(SplitLine(1))
                item.SubItems.Add(SplitLine(2))
                ListView1.Items.Add(item)
            End If
        Next
        With ListView1
            For i = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With

        ' Selects only the rows whose term equals the combo text exactly and with matching case.
        ' That raises ListView1's SelectedIndexChanged, which fills Definition.
        ListView1.Focus()
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items.Item(i).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items.Item(i).Selected = True
            Else

                ListView1.Items.Item(i).Selected = False

            End If
        Next
    End Sub

    Private Sub ListView1_clic(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' Index 2 is the third field of the line, the definition. A selected row with fewer
            ' columns makes this lookup throw.
            Const COLONNE_NOM As Integer = 2 ' la colonne a afficher (la 0 correspond a la premiere que vous avez ajoutez)
            ' On recupere le premier element selectionner
            Dim oSelectItem As ListViewItem = ListView1.SelectedItems.Item(0)
            ' on affiche le texte de la colonn a la quelle on a ajoute un sous element
            Definition.Text = oSelectItem.SubItems(COLONNE_NOM).Text
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the click handler so that selections made in code or from the keyboard also update
    ''' Definition.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Const COLONNE_NOM As Integer = 2 ' la colonne a afficher (la 0 correspond a la premiere que vous avez ajoutez)
            ' On recupere le premier element selectionner
            Dim oSelectItem As ListViewItem = ListView1.SelectedItems.Item(0)
            ' on affiche le texte de la colonn a la quelle on a ajoute un sous element
            Definition.Text = oSelectItem.SubItems(COLONNE_NOM).Text
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, with the same filter and colouring as the selection handler but
    ''' without selecting any row.
    ''' </summary>
    Private Sub Colonne1_textchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged
        Dim item As ListViewItem
        ListView1.Items.Clear()

        For Each LineElement As String In ChoixObjet
            ' ce qui est avant la symbole "|"
            Dim SplitLine() As String = Split(LineElement, "|")

            If SplitLine(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                ' ajout des itemview dans listview
                item = New ListViewItem
                item.Text = SplitLine(0)
                item.SubItems.Add(SplitLine(1))
                item.SubItems.Add(SplitLine(2))
                ListView1.Items.Add(item)
            End If
        Next
        With ListView1
            For i = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With
    End Sub
End Class
