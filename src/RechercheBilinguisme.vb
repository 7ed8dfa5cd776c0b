' Loads pipe-separated bilingual rows from RechercheBilinguisme.txt into two ListViews and offers
' a combo box whose text filters ListView1 by the first field of each row. ChoixObjet holds the
' file's lines, read once when the form is created. The load handler and both filter handlers
' rebuild rows from those lines and then recolour them. Selecting or clicking a row in ListView1
' copies two of its columns into the NomObjet and NameObject labels.
Imports System.IO
Public Class RechercheBilinguisme

    ''' <summary>
    ''' Prefix placed before the "\SYVEBEX\Questionnaire\Bilinguisme" part of every data path in
    ''' this form.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Bilinguisme\RechercheBilinguisme.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Bilinguisme\RechercheBilinguisme.txt"
    ''' <summary>
    ''' Field initializers run when the form is constructed, so the file must already exist at that
    ''' point or construction throws. Each filter pass reuses these lines instead of rereading the
    ''' file.
    ''' </summary>
    Dim ChoixObjet As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Bilinguisme\RechercheBilinguisme.txt")
    ''' <summary>
    ''' The field i keeps Colonne1's SelectedIndex; the For loops below declare their own local i,
    ''' which shadows it.
    ''' </summary>
    Dim i, y As Integer
    Dim item1, item2 As ListViewItem
    Dim sapi As Object


    Private Sub RechercheBilinguisme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Both lists are filled from the same file, so ListView1 and ListView2 start with
        ' identical rows.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Bilinguisme\RechercheBilinguisme.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Bilinguisme\RechercheBilinguisme.txt", "|")


        Colonne1.Items.Add("Anglais")
        Colonne1.Items.Add("Français")
        Colonne1.Items.Add("French")
        Colonne1.Items.Add("English")

        ' Each line's first field is appended to the combo box after the four fixed language
        ' entries.
        For Each choix1 As String In ChoixObjet
            Dim choix = Split(choix1, "|")
            item1 = ListView1.Items(i)
            Colonne1.Items.Add(choix(0))
        Next

        With ListView1
            ' Even rows get NavajoWhite and odd rows GreenYellow, so row 0 is NavajoWhite, row 1
            ' GreenYellow, row 2 NavajoWhite.
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If

            Next
        End With

    End Sub

    ''' <summary>
    ''' Reads the file line by line, and each line becomes one ListViewItem whose columns are its
    ''' pipe-separated fields. It returns True when no exception occurs and False when one is caught
    ''' and silently discarded.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFiles() As String

        Dim alFiles As New ArrayList
        Dim oFile As ListViewItem
        Dim blnSuccess As Boolean = False
        Dim sLine As String
        Dim sr As IO.StreamReader

        Try
            sLine = ""

            ' An empty path falls back to textfile1, which names the same file as the default
            ' passed in by the load handler.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so callers cannot change it.
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If (System.IO.File.Exists(sPath)) Then

                'make ListView1 detail view and gridlines on and select full row
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop; empty lines still
                ' produce an item with one empty column.
                Do

                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then
                        aryFiles = sLine.Split(sSeperator)
                        oFile = New ListViewItem(aryFiles)
                        ListView1.Items.Add(oFile)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If

            blnSuccess = True
        Catch ex As Exception

        End Try
        Return blnSuccess
    End Function

    ''' <summary>
    ''' Same procedure as Fill_TreeView, but it targets ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryFiles() As String

        Dim alFiles As New ArrayList
        Dim oFile As ListViewItem
        Dim blnSuccess As Boolean = False
        Dim sLine As String
        Dim sr As IO.StreamReader

        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If (System.IO.File.Exists(sPath)) Then

                'make ListView2 detail view and gridlines on and select full row
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do

                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then
                        aryFiles = sLine.Split(sSeperator)
                        oFile = New ListViewItem(aryFiles)
                        ListView2.Items.Add(oFile)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If

            blnSuccess = True
        Catch ex As Exception

        End Try
        Return blnSuccess
    End Function

    ''' <summary>
    ''' Rebuilds ListView1 from ChoixObjet, keeping the rows whose first field contains the combo
    ''' text, ignoring case. For example, "ang" keeps a row starting with "Anglais". Each kept line
    ''' needs at least eight fields, since indexes 0 to 7 are read.
    ''' </summary>
    Private Sub Colonne1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Colonne1.SelectedIndexChanged

        i = Colonne1.SelectedIndex
        ListView1.Items.Clear()
        For Each choix1 As String In ChoixObjet

            Dim choix = Split(choix1, "|")
            If choix(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim item = New ListViewItem
                item.Text = choix(0)
                item.SubItems.Add(choix(1))
                item.SubItems.Add(choix(2))
                item.SubItems.Add(choix(3))
                item.SubItems.Add(choix(4))
                item.SubItems.Add(choix(5))
                item.SubItems.Add(choix(6))
                item.SubItems.Add(choix(7))
                ListView1.Items.Add(item)

            End If
        Next

        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If

            Next
        End With

        ListView1.Focus()
        ' Only an exact, case-sensitive match of the first column with the combo text stays
        ' selected. That selection raises ListView1_SelectedIndexChanged, which fills the labels.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items(i).Selected = True
            Else
                ListView1.Items(i).Selected = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Column 1 goes to NomObjet and column 5 to NameObject, so rows need at least six columns.
    ''' </summary>
    Private Sub ListView1_clic(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim it As ListViewItem = ListView1.SelectedItems(0)
            NomObjet.Text = it.SubItems(1).Text
            NameObject.Text = it.SubItems(5).Text
        End If
    End Sub

    ''' <summary>
    ''' Same copy as the click handler, so the labels also update when the selection changes through
    ''' the keyboard or in code.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Dim it As ListViewItem = ListView1.SelectedItems(0)
            NomObjet.Text = it.SubItems(1).Text
            NameObject.Text = it.SubItems(5).Text
        End If

    End Sub

    ''' <summary>
    ''' Runs the same filtering and recolouring as the selection handler on every keystroke, but it
    ''' neither selects rows nor moves focus.
    ''' </summary>
    Private Sub Colonne1_textchanged(sender As Object, e As EventArgs) Handles Colonne1.TextChanged

        ListView1.Items.Clear()
        For Each choix1 As String In ChoixObjet

            Dim choix = Split(choix1, "|")
            If choix(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim item = New ListViewItem
                item.Text = choix(0)

                item.SubItems.Add(choix(1))
                item.SubItems.Add(choix(2))
                item.SubItems.Add(choix(3))
                item.SubItems.Add(choix(4))
                item.SubItems.Add(choix(5))
                item.SubItems.Add(choix(6))
                item.SubItems.Add(choix(7))
                ListView1.Items.Add(item)

            End If
        Next

        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If

            Next
        End With
    End Sub
End Class
