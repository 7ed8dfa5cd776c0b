' Loads the form's data when it opens and sets up its starting screen. The Load handler first
' calls the Fill_TreeView functions; each one reads a pipe-delimited text file from the SYVEBEX
' Devoir folder under chemin into its own ListView, one row per line. It then sets which answer,
' timer and button controls start visible or enabled. Last, it copies rows out of the filled lists
' by index into the form's question fields, so that step needs the files to be loaded first. If a
' list is too short, the indexing throws, the error is shown and the form closes.
Imports System.IO
Partial Public Class PrimaryDevoirMultiplivation
    Inherits System.Windows.Forms.Form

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
    ''' Runs once as the form loads. Every Fill_TreeView call comes before any ListView indexing,
    ''' because the lists are empty until those calls return. A failed file load does not stop the
    ''' sequence; it only shows up later as an index error.
    ''' </summary>
    Private Sub PrimaryDevoirMultiplivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title is set to the assembly name before each load, and the error message box at the
        ' end of this handler uses it as its caption.
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean result is discarded. A missing or unreadable file leaves ListView1 empty
        ' without any message.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionMultiplication.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionMultiplicationN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' The three levels are added as strings. Nothing clears the combo first, so another run of
        ' this handler would add duplicate entries.
        NiveauFait.Items.Add("1")
        NiveauFait.Items.Add("2")
        NiveauFait.Items.Add("3")

        ' The result images and texts, the timer display and the answer controls all start hidden
        ' or disabled, with masquer visible.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False


        ' Date.Now is converted to text implicitly, so the format follows the current culture
        ' settings.
        DateDuJour.Text = Date.Now
        ' Reads the login text from the Identification form's Login control. That form must exist
        ' in this application for the read to succeed.
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt must hold at least one line. An empty file leaves ListView2 with no rows,
        ' and this index raises an exception; the catch below reports it and closes the form.
        Try
        MatiereFait.Text = ListView2.Items(0).SubItems.Item(0).Text

        ' Index 3 is the fourth row, so Lecon.txt must hold at least four lines; with three, this
        ' throws and the form closes.
        LessonFait.Text = ListView3.Items(3).SubItems.Item(0).Text

        ' Each question field gets the row at the index held in its matching variable. Any index
        ' at or beyond that list's row count throws ArgumentOutOfRangeException, and the catch
        ' below handles it.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        PrimaryQuestionMultiplication = ListView7.Items(z)
        PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        Nom = ListView16.Items(u)
        Catch ex As ArgumentOutOfRangeException
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reads sPath line by line into ListView1 and returns True only if no exception occurred. Rows
    ''' are appended and never cleared, so a second call duplicates them. On an exception, any rows
    ''' added before it stay in the list, and the function returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' Len treats both Nothing and an empty string as length 0, so either one switches to
            ' textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator parameter is overwritten, so rows are always split on the pipe
            ' character, whatever the caller passes.
            sSeperator = "|"
            ' Opening a file that does not exist throws here. The catch below then returns False,
            ' and none of the view settings are applied.
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection is applied only after the
                ' file has opened.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of stream, which ends the loop. An empty file
                ' therefore adds no rows but still returns True.
                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        ' For example, "12|x|7" splits into {"12","x","7"}, and "12||7" keeps an
                        ' empty middle field. A blank line becomes {""}, which still adds one row
                        ' with empty text.
                        sDoktar = sLine.Split(sSeperator)
                        ' The first field becomes the item text, and the rest become subitems in
                        ' order. The "12|x|7" line shows 12 in the first column, followed by x and
                        ' 7.
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView1.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            ' This is reached only when opening and reading finished without an exception.
            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same reading and splitting as Fill_TreeView, but it fills ListView2 and falls back to
    ''' textfile2. The Load handler reads row 0 of ListView2, so Matiere.txt must not be empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile2.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView2.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same procedure, filling ListView3 from the given path or textfile3. The Load handler later
    ''' reads ListView3 at index 3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile3.
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView3.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same procedure, filling ListView4 from the given path or textfile4. This handler does not
    ''' index ListView4, so an empty file here does not stop the form.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile4.
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView4.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same procedure, filling ListView5 from the given path or textfile5. QuestionAddition is
    ''' later taken from this list at index i.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile5.
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView5.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same procedure, filling ListView6 from the given path or textfile6. QuestionAdditionN3 is
    ''' later taken from this list at index y.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile6.
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView6.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same procedure, filling ListView7 from the given path or textfile7.
    ''' PrimaryQuestionMultiplication is later taken from this list at index z.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile7.
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView7.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function

    ''' <summary>
    ''' Same procedure, filling ListView8 from the given path or textfile8.
    ''' PrimaryQuestionMultiplicationN3 is later taken from this list at index k.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile8.
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView8.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView9 from the given path or textfile9. QuestionSoustraction is
    ''' later taken from this list at index x.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sDoktar() As String
        Dim ArrayDoktar As New ArrayList()

        Dim bFillTreeView As Boolean = False
        Dim LineDoktar As ListViewItem
        Try
            Dim sLine As String = ""
            ' An empty or Nothing path falls back to textfile9.
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            Dim fileReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sLine = fileReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sDoktar = sLine.Split(sSeperator)
                        LineDoktar = New ListViewItem(sDoktar)
                        ListView9.Items.Add(LineDoktar)
                    End If
                Loop While sLine IsNot Nothing
                fileReader.Close()
            End If

            ' As in the other loaders, True means only that no exception occurred, not that any
            ' rows were added.
            bFillTreeView = True
        Catch ex As Exception

        End Try
        Return bFillTreeView
    End Function
End Class
