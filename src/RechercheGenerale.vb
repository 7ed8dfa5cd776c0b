' Loads a pipe-separated text file of entries into two list views when the form opens, and fills
' the Colonne1 combo box with fixed subject names followed by the first field of every line.
' Picking or typing in the combo rebuilds ListView1 from ChoixObjet with only the lines whose
' first field contains the combo text. Selecting a row shows its sixth field in Definition and
' passes its third to fifth fields to RemplacerImage for three image controls. Rows are striped in
' two alternating colours after every rebuild. ChoixObjet is read once when the form is built, so
' Load and both combo handlers work on the same lines.
Imports System.IO
Imports System.Windows.Forms.RichTextBox
Public Class RechercheGenerale

    Private chemin As String

    ''' <summary>
    ''' Field initializers run in declaration order, so these paths use whatever chemin holds when
    ''' the form is constructed; they are only used as a fallback when a fill function gets an empty
    ''' path.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Culture\RechercheGenerale.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Culture\RechercheGenerale.txt"
    ''' <summary>
    ''' Read once at construction, before Load runs; if the file cannot be read, building the form
    ''' throws. Each line is expected to hold at least six pipe fields, because the combo handlers
    ''' read array(0) to array(5).
    ''' </summary>
    Dim ChoixObjet() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Culture\RechercheGenerale.txt")
    ''' <summary>
    ''' Set to the combo's selected index in Colonne1_SelectedIndexChanged.
    ''' </summary>
    Private i As Integer
    Private y As Integer
    Private item1 As ListViewItem
    Private item2 As ListViewItem

    Private sapi

    ''' <summary>
    ''' Fills both list views from the file first, then the combo, then stripes ListView1, so the
    ''' colours apply to the rows just loaded.
    ''' </summary>
    Private Sub RechercheGenerale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        'Ajout dans le comboBox1 Complément de la phrase
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Culture\RechercheGenerale.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Culture\RechercheGenerale.txt", "|")

        ' These fixed subjects come before the file entries, so choosing one filters ListView1 to
        ' lines whose first field contains that word.
        Colonne1.Items.Add("Mathématique")
        Colonne1.Items.Add("TIC")
        Colonne1.Items.Add("Informatique")
        Colonne1.Items.Add("Science")
        Colonne1.Items.Add("SVT")
        Colonne1.Items.Add("PCT")
        Colonne1.Items.Add("Chimie")
        Colonne1.Items.Add("Physique")
        Colonne1.Items.Add("Philosophie")
        Colonne1.Items.Add("Langue")
        Colonne1.Items.Add("Figure style")

        '**********************Ajout dans le Combo ******************
        For Each Item In ChoixObjet
            Dim array() As String = Split(Item, "|")

            item1 = Me.ListView1.Items(i)
            ' Only the first field of each line goes to the combo; duplicate first fields give
            ' duplicate combo entries.
            Me.Colonne1.Items.Add(array(0))

        Next
        '//////////////////////////////////////////////////////////


        'la coloration en jaune et orange
        Dim j As Integer

        '//////////////////////////////////////////////////////////////////
        For j = 0 To ListView1.Items.Count - 1 Step 1
            ' Even rows get NavajoWhite and odd rows GreenYellow, e.g. rows 0 and 2 are
            ' NavajoWhite and row 1 is GreenYellow.
            If j Mod 2 = 0 Then
                ListView1.Items(j).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(j).BackColor = Color.GreenYellow

            End If
        Next
    End Sub

    'Remplir la listview
    Private Function Fill_TreeView _
    (Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", _
     Optional ByVal sSeperator As String = "|") As Boolean

        Dim aList As New ArrayList
        ' Stays False if any step inside the Try throws, since the Catch swallows the exception
        ' without setting the result.
        Fill_TreeView = False 'so we know if an error has occured
        Dim aItems As ListViewItem
        Try
            Dim sLine As String = "" 'to hold each line
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then 'if equal to zero, use the default file
                sPath = textfile1
            End If
            ' The separator is always the pipe, whatever the caller passed.
            sSeperator = "|"

            'create an instance of the streamreader object
            Dim oSr As New StreamReader(sPath)

            'fill the list only if the file exists
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                'do while not at the end of the file
                Do

                    'read the line of text
                    sLine = oSr.ReadLine()
                    ' A blank line is an empty string, not Nothing, so it still adds a row with
                    ' one empty cell.
                    If Not sLine Is Nothing Then
                        Dim results() As String = sLine.Split(sSeperator)

                        ' The first element becomes the row text and the rest become subitems,
                        ' e.g. "a|b|c" gives text "a" with subitems "b" and "c".
                        aItems = New ListViewItem(results)
                        ListView1.Items.Add(aItems)

                    End If
                    'until the end of file
                Loop Until sLine Is Nothing

                'close file
                oSr.Close()

            End If

            'function did not return an error so return true
            Fill_TreeView = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2 _
            (Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", _
             Optional ByVal sSeperator As String = "|") As Boolean

        Dim aList As New ArrayList
        Fill_TreeView2 = False 'so we know if an error has occured
        Dim aItems As ListViewItem
        Try
            Dim sLine As String = "" 'to hold each line
            If Len(sPath) = 0 Then 'if equal to zero, use the default file
                sPath = textfile2
            End If
            sSeperator = "|"

            'create an instance of the streamreader object
            Dim oSr As New StreamReader(sPath)

            'fill the list only if the file exists
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                'do while not at the end of the file
                Do

                    'read the line of text
                    sLine = oSr.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim results() As String = sLine.Split(sSeperator)

                        aItems = New ListViewItem(results)
                        ListView2.Items.Add(aItems)

                    End If
                    'until the end of file
                Loop Until sLine Is Nothing

                'close file
                oSr.Close()

            End If

            'function did not return an error so return true
            Fill_TreeView2 = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds ListView1 from ChoixObjet, keeping lines whose first field contains the combo text
    ''' ignoring case, then restripes and selects exact matches.
    ''' </summary>
    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged
        i = Colonne1.SelectedIndex
        Dim k As Integer
        Dim y As Integer
        ListView1.Items.Clear()
        For Each Item In ChoixObjet
            Dim array() As String = Split(Item, "|")
            ' Matching is a case-insensitive substring test, e.g. "chim" keeps "Chimie"; an empty
            ' combo text matches every line.
            If (array(0).ToLower.Contains(Colonne1.Text.ToLower)) Then
                Dim nouvelItem As New ListViewItem
                nouvelItem.Text = array(0)
                ' A line with fewer than six fields throws IndexOutOfRangeException here.
                nouvelItem.SubItems.Add(array(1))
                nouvelItem.SubItems.Add(array(2))
                nouvelItem.SubItems.Add(array(3))
                nouvelItem.SubItems.Add(array(4))
                nouvelItem.SubItems.Add(array(5))
                ListView1.Items.Add(nouvelItem)
            End If
        Next
        '//////////////////////////////////////////////////////////
        For y = 0 To ListView1.Items.Count - 1 Step 1
            If y Mod 2 = 0 Then
                ListView1.Items(y).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(y).BackColor = Color.GreenYellow

            End If
        Next
        ListView1.Focus()

        For k = 0 To ListView1.Items.Count - 1
            ' Unlike the filter, this test is exact and case-sensitive, so only rows whose first
            ' field equals the combo text are selected. Changing Selected raises
            ' ListView1_SelectedIndexChanged, which fills Definition and the images.
            If ListView1.Items(k).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items(k).Selected = True
            Else
                ListView1.Items(k).Selected = False


            End If
        Next
    End Sub

    ''' <summary>
    ''' Repeats the SelectedIndexChanged display so clicking an already selected row refreshes it
    ''' too.
    ''' </summary>
    Private Sub ListView1_clic(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If (ListView1.SelectedItems.Count > 0) Then
            Dim objet As ListViewItem
            objet = ListView1.SelectedItems(0)
            ' SelectedItems(0) is the first selected row; field 5 is its definition and fields 2
            ' to 4 feed the three images.
            Definition.Text = objet.SubItems(5).Text
            RemplacerImage(Image1, objet.SubItems(2).Text)
            RemplacerImage(Image2, objet.SubItems(3).Text)
            RemplacerImage(Image3, objet.SubItems(4).Text)
        End If
    End Sub

    ''' <summary>
    ''' Runs both when the user selects a row and when Colonne1_SelectedIndexChanged selects one in
    ''' code.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If (ListView1.SelectedItems.Count > 0) Then
            Dim objet As ListViewItem
            objet = ListView1.SelectedItems(0)
            Definition.Text = objet.SubItems(5).Text
            RemplacerImage(Image1, objet.SubItems(2).Text)
            RemplacerImage(Image2, objet.SubItems(3).Text)
            RemplacerImage(Image3, objet.SubItems(4).Text)
        End If
    End Sub

    ''' <summary>
    ''' Same filter and striping as Colonne1_SelectedIndexChanged, but it neither updates i nor
    ''' selects matching rows. When a combo selection changes the text, both handlers can rebuild
    ''' the list.
    ''' </summary>
    Private Sub Colonne1_textchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged
        Dim j As Integer

        ListView1.Items.Clear()
        For Each Item In ChoixObjet
            Dim array() As String = Split(Item, "|")
            If (array(0).ToLower.Contains(Colonne1.Text.ToLower)) Then
                Dim nouvelItem As New ListViewItem
                nouvelItem.Text = array(0)
                nouvelItem.SubItems.Add(array(1))
                nouvelItem.SubItems.Add(array(2))
                nouvelItem.SubItems.Add(array(3))
                nouvelItem.SubItems.Add(array(4))
                nouvelItem.SubItems.Add(array(5))
                ListView1.Items.Add(nouvelItem)
            End If
        Next
        'la coloration en jaune et orange

        For j = 0 To ListView1.Items.Count - 1 Step 1
            If j Mod 2 = 0 Then
                ListView1.Items(j).BackColor = Color.NavajoWhite
            Else
                ListView1.Items(j).BackColor = Color.GreenYellow

            End If
        Next
    End Sub
End Class
