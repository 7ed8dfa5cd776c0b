Imports System.IO
Imports System.Media 'ajouter cette libraire pour le son
Imports WMPLib
Imports System.Drawing.Printing

Partial Public Class PrimaireDevoirDivision
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ListView28 and ListView29 are declared with thirteen column headers each, ColumnHeader352 to
    ''' ColumnHeader364 and ColumnHeader365 to ColumnHeader377.
    ''' </summary>
    Friend WithEvents ListView28 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader352 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader353 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader354 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader355 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader356 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader357 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader358 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader359 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader360 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader361 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader362 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader363 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader364 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView29 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader365 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader366 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader367 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader368 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader369 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader370 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader371 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader372 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader373 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader374 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader375 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader376 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader377 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs when the form loads. It fills ListView1 to ListView16 from pipe-separated files under
    ''' chemin, offers three levels in NiveauFait, locks the exercise controls and points the shared
    ''' question fields at rows of the loaded lists. The order matters because the lines further
    ''' down index ListView2, ListView3 and ListView5 to ListView16, which are empty until their
    ''' fill call has run.
    ''' </summary>
    Private Sub PrimaireDevoirDivision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The same title assignment comes before every fill call, so the caption ends as the
        ' assembly name whichever loads succeed.
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 holds the history rows. BtnReponse_Click appends one row per answered question
        ' and rewrites every row of ListView1 to textfile1, joined with "|" and reading SubItems
        ' up to 14, so each row loaded here needs at least fifteen fields.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|") 'ListView1 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") 'ListView2 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|") 'ListView3 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        ' BtnOperation_Click takes the starting Chrono value from row 0, column 2 of ListView4.
        ' BtnReponse_Click takes the observation and points from columns 0 and 1 of row 0 on a
        ' right answer, or of row 1 on a wrong one, so this file needs at least two rows of three
        ' fields.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|") 'ListView4 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 to ListView12 are the question banks, and BtnOperation_Click picks one row
        ' from each with Int(count * Rnd()). With 3 rows and Rnd() = 0.7 the index is Int(2.1) =
        ' 2. An empty bank gives index 0, and the lookup fails because the list has no row 0.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|") 'ListView5 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|") 'ListView6 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|") 'ListView7 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|") 'ListView8 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|") 'ListView9 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|") 'ListView10 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        ' The division row must have at least six fields, because level index 0 reads SubItems(0),
        ' level index 1 reads SubItems 1 to 3 for the operation text, and BtnReponse_Click wraps
        ' the statement in SubItems 4 and 5. The N3 file used at level index 2 needs at least five
        ' fields.
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|") 'ListView11 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|") 'ListView12 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|") 'ListView13 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|") 'ListView14 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|") 'ListView15 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        ' ListView16 supplies the name, SubItems(0), that starts the operation text at level
        ' indexes 1 and 2.
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|") 'ListView16 valeur de masquer 8

        ' The three entries give SelectedIndex values 0, 1 and 2, the only values the branches in
        ' BtnOperation_Click and BtnReponse_Click test. Choosing "2", for example, gives
        ' SelectedIndex 1, so the divisor Int(9 * Rnd()) + 2 runs from 2 to 10.
        NiveauFait.Items.Add("1") 'faire ajout cb
        NiveauFait.Items.Add("2") 'faire ajout cb
        NiveauFait.Items.Add("3") 'faire ajout cb
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        ' The exercise starts locked: masquer is shown, and both buttons and the answer box are
        ' disabled. BtnOperation_Click hides masquer and enables Reponse, and BtnReponse_Click
        ' re-enables BtnOperation and NiveauFait after each check.
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        ' The date is stored as text. BtnReponse_Click copies it into column 0 of each new history
        ' row and then refreshes it with the current time.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Row 0 of ListView2 and row 2 of ListView3 must exist, so Matiere.txt needs at least one
        ' line and Lecon.txt at least three, or the item lookup throws.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(2).SubItems(0).Text

        ' These rows are chosen with the current values of the shared index fields i, y, z, k, x,
        ' p, m, n and u, which BtnOperation_Click later re-randomizes. Each value must be below
        ' its list's item count at this point.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        Nom = ListView16.Items(u)
    End Sub

#Region "Fill_TTreeView "

    ''' <summary>
    ''' Reads a text file line by line into ListView1, turning each line into one ListViewItem whose
    ''' Text is the first field and whose SubItems hold the rest. The function value starts as False
    ''' and becomes True only once the whole file has been read. Any exception is caught and leaves
    ''' False as the result, with the rows read so far still in the list; a missing file, for
    ''' instance, makes the StreamReader constructor throw.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView = False
        Try

            Dim strAllLines As String = ""
            ' Len reports 0 for both an empty path and Nothing, and either falls back to
            ' textfile1. The Optional default applies only when the caller omits the argument, and
            ' Load always passes one.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so every file is split on "|" whatever
            ' the caller passes.
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ' Details view, grid lines and full-row selection are set before the rows are
                ' added, so each field shows in its own column.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file. The inner test keeps that Nothing from
                ' becoming a row, and the Loop Until test then ends the loop, so an empty file
                ' adds no rows.
                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        ' For example, the line "a|b|c" gives {"a", "b", "c"}, so the item's Text
                        ' is "a", SubItems(1) is "b" and SubItems(2) is "c". A blank line gives
                        ' one empty field and still adds a row.
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ' Rows are appended and nothing here clears the list first, so calling
                        ' this twice adds each line twice.
                        ListView1.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            ' True marks a completed read. Load ignores the return value of every fill call, so an
            ' empty or unreadable bank only shows up when BtnOperation_Click or BtnReponse_Click
            ' indexes it.
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Uses the same reading loop as Fill_TreeView, filling ListView2 and falling back to textfile2
    ''' on an empty path. Load reads only row 0, column 0 of the result, into MatiereFait.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView2 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView2.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView3, falling back to textfile3. Load reads only row 2, column 0, so the first
    ''' two lines of the file never reach LessonFait.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView3 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView3.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView4, falling back to textfile4. Its rows carry the observation text, points and
    ''' time value that BtnOperation_Click and BtnReponse_Click read by fixed row and column.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView4 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ' In BtnReponse_Click, Temps is row 0 column 2 minus Chrono.Text in both
                        ' answer branches, so that field must be numeric text.
                        ListView4.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView5, falling back to textfile5. BtnOperation_Click assigns one random row to
    ''' QuestionAddition at every level.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView5 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView5.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView6, falling back to textfile6. BtnOperation_Click assigns one random row to
    ''' QuestionAdditionN3 at every level.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView6 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView6.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView7, falling back to textfile7. BtnOperation_Click assigns one random row to
    ''' QuestionMultiplication at every level.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView7 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView7.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView8, falling back to textfile8. BtnOperation_Click assigns one random row to
    ''' QuestionMultiplicationN3 at every level.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView8 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView8.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Fills ListView9, falling back to textfile9. BtnOperation_Click assigns one random row to
    ''' QuestionSoustraction at every level.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView9 = False
        Try

            Dim strAllLines As String = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                ' Lines are not filtered, so each line read, blank ones included, becomes a row
                ' that the random pick in BtnOperation_Click can land on.
                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView9.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

#End Region

End Class
