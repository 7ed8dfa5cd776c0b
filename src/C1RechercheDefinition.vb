' Loads a pipe-separated text file of subject, second field and definition lines into two list
' views and a subject combo box, then lets the user filter the first list by subject and read a
' definition. The lines are read once into ChoixObjet when the form object is built. The load
' handler fills both list views from the same file and builds the combo box, and the combo
' handlers rebuild ListView1 from ChoixObjet. Selecting or clicking a row of ListView1 copies its
' third column into Definition, and rows are recolored alternately after each rebuild.
Imports System.IO.File
Public Class C1RechercheDefinition
    Dim chemin As String
    ''' <summary>
    ''' Used by Fill_TreeView only when it is passed an empty path; textfile2 plays the same role
    ''' for Fill_TreeView2.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1RechercheDefinition.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1RechercheDefinition.txt"
    ''' <summary>
    ''' Field initializers run when the form object is created, so the file is read then and a
    ''' missing file makes construction throw; every combo handler below filters this array rather
    ''' than rereading the file.
    ''' </summary>
    Dim ChoixObjet() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1RechercheDefinition.txt")
    ''' <summary>
    ''' i holds the combo box's last selected index.
    ''' </summary>
    Dim i, y As Integer
    ' Déclaration des ListViewItems 
    Dim item1, item2 As ListViewItem

    Dim sapi As Object

    Private Sub C1RechercheDefinition_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Both list views are filled from the same file, so they start with identical rows, one
        ' per line.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1RechercheDefinition.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1RechercheDefinition.txt", "|")
        'Remplissage de la combobox avec les éléments de la listview

        Colonne1.Items.Add("Histoire")
        Colonne1.Items.Add("ECM")
        Colonne1.Items.Add("Géographie")
        Colonne1.Items.Add("SVT")
        Colonne1.Items.Add("PCT")


        Dim line As String
        ' Each line's first field, the subject, is added after the fixed subjects only if it is
        ' not already listed, so each subject shows up once.
        For Each line In ChoixObjet
            Dim field As String() = Split(line, "|")
            item1 = ListView1.Items(i)
            If Not Colonne1.Items.Contains(field(0)) Then Colonne1.Items.Add(field(0))
        Next

        'rajouter un couleur 

        With ListView1
            ' Even rows get NavajoWhite and odd rows GreenYellow: with three rows, rows 0 and 2
            ' are NavajoWhite and row 1 is GreenYellow. Both combo handlers repeat this after
            ' rebuilding the list.
            For a As Integer = 0 To .Items.Count - 1
                If a Mod 2 = 0 Then
                    .Items(a).BackColor = Color.NavajoWhite
                Else
                    .Items(a).BackColor = Color.GreenYellow
                End If
            Next
        End With

    End Sub
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Initialisation
        Dim sElements(), sLine As String
        Dim ArrLines As New ArrayList
        Dim ListViewItem As ListViewItem
        ' Stays False unless the whole file is read; any exception is caught and swallowed, so
        ' False is the only sign of failure.
        Fill_TreeView = False

        Try
            ' Set path of our text file
            sLine = ""

            ' An empty path falls back to textfile1. The reader is opened before the existence
            ' check, so a missing file throws here and the function returns False instead of
            ' skipping the read.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is always overridden, and CChar keeps only its first
            ' character for Split.
            sSeperator = "|"
            ' Déclaration des variables pour l'accès en lecture seule
            Dim sr As New IO.StreamReader(sPath)

            ' Check for Existing file pointer
            If IO.File.Exists(sPath) Then
                ' Get all lines of a textfile 

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop; each line becomes one row whose columns are its fields in order.
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sElements = sLine.Split(CChar(sSeperator))
                        ListViewItem = New ListViewItem(sElements)
                        ListView1.Items.Add(ListViewItem)

                    End If
                Loop Until sLine Is Nothing

                ' Close the file pointer 
                sr.Close()
            End If

            Fill_TreeView = True

        Catch Ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Initialisation
        Dim sElements(), sLine As String
        Dim ArrLines As New ArrayList
        Dim ListViewItem As ListViewItem
        Fill_TreeView2 = False

        Try
            ' Set path of our text file
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            ' Déclaration des variables pour l'accès en lecture seule
            Dim sr As New IO.StreamReader(sPath)

            ' Check for Existing file pointer
            If IO.File.Exists(sPath) Then
                ' Get all lines of a textfile 

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sElements = sLine.Split(CChar(sSeperator))
                        ListViewItem = New ListViewItem(sElements)
                        ListView2.Items.Add(ListViewItem)

                    End If
                Loop Until sLine Is Nothing

                ' Close the file pointer 
                sr.Close()
            End If

            Fill_TreeView2 = True

        Catch Ex As Exception

        End Try

    End Function
    Private Sub Colonne1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Colonne1.SelectedIndexChanged
        i = Colonne1.SelectedIndex

        ListView1.Items.Clear()
        Dim line As String
        For Each line In ChoixObjet
            Dim field As String() = Split(line, "|")
            ' Keeps lines whose first field contains the combo text, ignoring case: typing "ist"
            ' keeps the "Histoire" lines. Each kept line needs at least three fields or field(2)
            ' throws.
            If field(0).ToLower.Contains(Colonne1.Text.ToLower) Then


                ' Only the first three fields become columns, so the definition is always sub-item
                ' 2.
                Dim item1 As New ListViewItem
                item1.Text = field(0)
                item1.SubItems.Add(field(1))
                item1.SubItems.Add(field(2))
                ListView1.Items.Add(item1)
            End If
        Next line

        With ListView1
            For a As Integer = 0 To .Items.Count - 1
                If a Mod 2 = 0 Then
                    .Items(a).BackColor = Color.NavajoWhite
                Else
                    .Items(a).BackColor = Color.GreenYellow
                End If
            Next
        End With

        ' Rows whose first column equals the combo text exactly, case included, are selected,
        ' which raises ListView1.SelectedIndexChanged and shows the first selected row's
        ' definition.
        ListView1.Focus()
        For Index As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(Index).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items(Index).Selected = True
            Else
                ListView1.Items(Index).Selected = False
            End If
        Next Index
    End Sub

    Private Sub ListView1_clic(sender As Object, e As EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim LVI As ListViewItem = ListView1.SelectedItems(0)
            ' The third column holds the definition, taken from field(2) of the source line.
            Definition.Text = LVI.SubItems(2).Text
        End If
    End Sub

    ''' <summary>
    ''' Keeps Definition in step when the selection changes by keyboard or by code, as in the combo
    ''' selection handler; the click handler does the same on mouse clicks.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Dim LVI As ListViewItem = ListView1.SelectedItems(0)
            Definition.Text = LVI.SubItems(2).Text
        End If
    End Sub

    Private Sub Colonne1_textchanged(sender As Object, e As EventArgs) Handles Colonne1.TextChanged

        ' Rebuilds the filter on every keystroke, like the selection handler but without selecting
        ' rows; an empty text keeps every line because any string contains the empty string.
        ListView1.Items.Clear()
        Dim line As String
        For Each line In ChoixObjet
            Dim field As String() = Split(line, "|")
            If field(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim item1 As New ListViewItem
                item1.Text = field(0)
                item1.SubItems.Add(field(1))
                item1.SubItems.Add(field(2))
                ListView1.Items.Add(item1)
            End If

        Next line

        'rajouter un couleurn

        With ListView1
            ' Same alternating colors as after loading, since the rows were just recreated without
            ' color.
            For a As Integer = 0 To .Items.Count - 1
                If a Mod 2 = 0 Then
                    .Items(a).BackColor = Color.NavajoWhite
                Else
                    .Items(a).BackColor = Color.GreenYellow
                End If
            Next
        End With
    End Sub

End Class
