Imports System.IO
Public Class RecetteMets
    Dim chemin As String
    ''' <summary>
    ''' Field initializers run in declaration order while chemin is still Nothing, and VB treats
    ''' Nothing as an empty string when concatenating, so this path and the next start at
    ''' "\SYVEBEX\…", which resolves against the root of the current drive.
    ''' </summary>
    Dim textfile1 As String = (chemin & "\SYVEBEX\Questionnaire\Culture\MetsPatisserie.txt")
    Dim textfile2 As String = (chemin & "\SYVEBEX\Questionnaire\Culture\MetsPatisserie.txt")
    ''' <summary>
    ''' Every line of the data file is read once, when the form is constructed, and each line is
    ''' later split on "|". If the file cannot be read here, the exception is raised while the form
    ''' is being created.
    ''' </summary>
    Dim ChoixObjet As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Culture\MetsPatisserie.txt")
    ''' <summary>
    ''' i is shared between handlers: the Load loop reads it as an index into ListView1, and the
    ''' Colonne1 selection handler overwrites it with the combo's selected index.
    ''' </summary>
    Dim i, y As Integer
    Dim item1, item2 As ListViewItem
    Dim sapi As Object

    ''' <summary>
    ''' Both list views are filled from the same file, then the combo is given fixed category names
    ''' followed by the first field of every line. Rows are then coloured.
    ''' </summary>
    Private Sub RecetteMets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'assembly name, page title
        Me.Text = My.Application.Info.AssemblyName

        'file name and separator
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Culture\MetsPatisserie.txt", "|")

        'assembly name, page title
        Me.Text = My.Application.Info.AssemblyName

        'file name and separator
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Culture\MetsPatisserie.txt", "|")
        ' These fixed entries come before the per-line names, so the combo opens with the
        ' categories at indices 0 to 7.
        Colonne1.Items.Add("mets")
        Colonne1.Items.Add("mets camerounais")
        Colonne1.Items.Add("mets africains")
        Colonne1.Items.Add("mets asiatiques")
        Colonne1.Items.Add("mets européens")
        Colonne1.Items.Add("patisserie")
        Colonne1.Items.Add("Patisserie africaine")
        Colonne1.Items.Add("Patisserie européenne")

        ' These locals shadow the field y within this method.
        Dim x As String
        Dim y() As String
        For Each x In ChoixObjet
            y = Split(x, "|")
            ' Here i is the field, which is 0 at load, so this reads ListView1's first row and
            ' needs Fill_TreeView to have added at least one row.
            item1 = ListView1.Items(i)
            Colonne1.Items.Add(y(0))
        Next

        ' Rows alternate colours by index parity: row 0 is NavajoWhite, row 1 is GreenYellow, row
        ' 2 is NavajoWhite again.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If i Mod 2 = 0 Then
                ListView1.Items(i).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(i).BackColor = Color.GreenYellow
            End If
        Next
    End Sub
    ''' <summary>
    ''' The function starts as False and becomes True only if the whole read finishes without an
    ''' exception. Any exception is caught and discarded, and the caller does not check the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\QuaviFen\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim FileParts() As String
        Dim NewArray As New ArrayList
        Fill_TreeView = False
        Try

            Dim sLine As String
            Dim oFile As StreamReader


            'Initalize the variables.
            sLine = ""

            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then

                'if file isn't set, default location
                sPath = textfile1

            End If
            ' The separator is always reset to "|", so whatever the caller passes is ignored.
            sSeperator = "|"

            'open file and check if is free
            oFile = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ' Set the view to show options.

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                'read new line from the Text file
                Do
                    'read new line from the Text file
                    sLine = oFile.ReadLine
                    'check if line isn't empty
                    If sLine IsNot Nothing Then

                        'split and store the line into an array based on the separator
                        FileParts = sLine.Split(sSeperator)

                        Dim LItem As New ListViewItem(FileParts)
                        ListView1.Items.Add(LItem)
                    End If
                Loop While sLine IsNot Nothing
                'close file
                oFile.Close()

            End If
            Fill_TreeView = True
        Catch er As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same reading logic as Fill_TreeView, but rows go into ListView2 and an empty path falls back
    ''' to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\QuaviFen\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim FileParts() As String
        Dim NewArray As New ArrayList
        Fill_TreeView2 = False
        Try

            Dim sLine As String
            Dim oFile As StreamReader


            'Initalize the variables.
            sLine = ""

            If Len(sPath) = 0 Then

                'if file isn't set, default location
                sPath = textfile2

            End If
            sSeperator = "|"

            'open file and check if is free
            oFile = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ' Set the view to show options.

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                'read new line from the Text file
                Do
                    'read new line from the Text file
                    sLine = oFile.ReadLine
                    'check if line isn't empty
                    If sLine IsNot Nothing Then

                        'split and store the line into an array based on the separator
                        FileParts = sLine.Split(sSeperator)

                        Dim LItem As New ListViewItem(FileParts)
                        ListView2.Items.Add(LItem)
                    End If
                Loop While sLine IsNot Nothing
                'close file
                oFile.Close()

            End If
            Fill_TreeView2 = True
        Catch er As Exception

        End Try
    End Function

    ''' <summary>
    ''' Rebuilds ListView1 from the lines held in memory, not from the file, keeping each line whose
    ''' first field contains the combo text, ignoring case. For example, "tarte" matches a first
    ''' field of "Tarte aux pommes". Empty text matches every line.
    ''' </summary>
    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged
        i = Colonne1.SelectedIndex

        ListView1.Items.Clear()
        Dim x As String
        Dim y() As String
        For Each x In ChoixObjet
            y = Split(x, "|")
            If y(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                item1 = New ListViewItem
                item1.Text = y(0)
                ' A matching line must have at least 15 fields, indices 0 to 14. A shorter line
                ' raises IndexOutOfRangeException here.
                item1.SubItems.Add(y(1))
                item1.SubItems.Add(y(2))
                item1.SubItems.Add(y(3))
                item1.SubItems.Add(y(4))
                item1.SubItems.Add(y(5))
                item1.SubItems.Add(y(6))
                item1.SubItems.Add(y(7))
                item1.SubItems.Add(y(8))
                item1.SubItems.Add(y(9))
                item1.SubItems.Add(y(10))
                item1.SubItems.Add(y(11))
                item1.SubItems.Add(y(12))
                item1.SubItems.Add(y(13))
                item1.SubItems.Add(y(14))
                ListView1.Items.Add(item1)

            End If
        Next
        For j As Integer = 0 To ListView1.Items.Count - 1
            If j Mod 2 = 0 Then
                ListView1.Items(j).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(j).BackColor = Color.GreenYellow
            End If
        Next
        ListView1.Focus()
        ' Only rows whose first column equals the combo text exactly, with case counting, are
        ' selected. Selecting a row raises ListView1.SelectedIndexChanged, which fills the detail
        ' fields.
        For k As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(k).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items(k).Selected = True

            Else
                ListView1.Items(k).Selected = False
            End If

        Next


    End Sub

    ''' <summary>
    ''' Copies the first selected row into the detail controls. Subitems 2 to 5 fill the four text
    ''' fields, 6 to 8 go to the three main images, and 9 to 14 go to the six preparation images.
    ''' Subitem 1 is not shown.
    ''' </summary>
    Private Sub ListView1_clic(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click

        If ListView1.SelectedItems.Count > 0 Then
            Dim item = ListView1.SelectedItems(0)
            TempsPreparation.Text = item.SubItems(2).Text
            TempsCuison.Text = item.SubItems(3).Text
            Ingredients.Text = item.SubItems(4).Text
            Preparation.Text = item.SubItems(5).Text
            RemplacerImage(Image1, item.SubItems(6).Text)
            RemplacerImage(Image2, item.SubItems(7).Text)
            RemplacerImage(Image3, item.SubItems(8).Text)
            RemplacerImage(ImagePrepa1, item.SubItems(9).Text)
            RemplacerImage(ImagePrepa2, item.SubItems(10).Text)
            RemplacerImage(ImagePrepa3, item.SubItems(11).Text)
            RemplacerImage(ImagePrepa4, item.SubItems(12).Text)
            RemplacerImage(ImagePrepa5, item.SubItems(13).Text)
            RemplacerImage(ImagePrepa6, item.SubItems(14).Text)

        End If
    End Sub

    ''' <summary>
    ''' Does the same as the click handler. The count test matters because this event also fires
    ''' when a row is deselected and the selection is momentarily empty.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Dim item = ListView1.SelectedItems(0)
            TempsPreparation.Text = item.SubItems(2).Text
            TempsCuison.Text = item.SubItems(3).Text
            Ingredients.Text = item.SubItems(4).Text
            Preparation.Text = item.SubItems(5).Text
            RemplacerImage(Image1, item.SubItems(6).Text)
            RemplacerImage(Image2, item.SubItems(7).Text)
            RemplacerImage(Image3, item.SubItems(8).Text)
            RemplacerImage(ImagePrepa1, item.SubItems(9).Text)
            RemplacerImage(ImagePrepa2, item.SubItems(10).Text)
            RemplacerImage(ImagePrepa3, item.SubItems(11).Text)
            RemplacerImage(ImagePrepa4, item.SubItems(12).Text)
            RemplacerImage(ImagePrepa5, item.SubItems(13).Text)
            RemplacerImage(ImagePrepa6, item.SubItems(14).Text)

        End If
    End Sub

    ''' <summary>
    ''' Runs the same substring filter and colouring as the selection handler but neither changes i
    ''' nor selects a row, so typing narrows the list without filling the details.
    ''' </summary>
    Private Sub Colonne1_textchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged

        ListView1.Items.Clear()
        Dim x As String
        Dim y() As String
        For Each x In ChoixObjet
            ' Each line here also needs 15 fields for the subitem copies below.
            y = Split(x, "|")
            If y(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                item1 = New ListViewItem
                item1.Text = y(0)
                item1.SubItems.Add(y(1))
                item1.SubItems.Add(y(2))
                item1.SubItems.Add(y(3))
                item1.SubItems.Add(y(4))
                item1.SubItems.Add(y(5))
                item1.SubItems.Add(y(6))
                item1.SubItems.Add(y(7))
                item1.SubItems.Add(y(8))
                item1.SubItems.Add(y(9))
                item1.SubItems.Add(y(10))
                item1.SubItems.Add(y(11))
                item1.SubItems.Add(y(12))
                item1.SubItems.Add(y(13))
                item1.SubItems.Add(y(14))
                ListView1.Items.Add(item1)

            End If
        Next
        ' This loop variable shadows the field i, so the field keeps its value.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If i Mod 2 = 0 Then
                ListView1.Items(i).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(i).BackColor = Color.GreenYellow
            End If
        Next
    End Sub
End Class
