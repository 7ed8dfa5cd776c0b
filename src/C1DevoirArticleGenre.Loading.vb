' Fills seventeen list views on the form from pipe-separated text files when the form loads, then
' sets the form's starting controls. The Load handler calls each Fill_TreeView function in turn
' with a path built from chemin. Each function opens its file, turns every line into one
' ListViewItem whose fields become the item text and sub-items, and returns a Boolean that the
' handler ignores. After the lists are filled, the handler reads fixed rows from ListView2,
' ListView3 and ListView6, so those loads must run first and those files must hold enough rows.
Imports System.IO
Partial Public Class C1DevoirArticleGenre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form is first loaded. Each call below fills one list view from one file under
    ''' chemin. A file that cannot be opened leaves its list empty and makes the call return False,
    ''' which is discarded, so loading goes on to the next file.
    ''' </summary>
    Private Sub C1DevoirArticleGenre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The separator passed here has no effect, because every Fill function overwrites its
        ' separator argument with the pipe before splitting.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' This is the last of the seventeen loads; everything below that reads list contents
        ' depends on the loads above having already run.
        Fill_TreeView17(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt", "|")

        ' The three choices are appended in this order, so index 0 is the article choice, 1 the
        ' feminine and 2 the masculine; the list is not cleared first.
        NiveauFait.Items.Add("L'article d'un mot")
        NiveauFait.Items.Add("Le féminin des noms")
        NiveauFait.Items.Add("Le masculin des noms")


        ' Starting state: the result images and texts, Chrono, TempsFini and Reste are hidden,
        ' masquer is shown, and BtnOperation, BtnReponse and Reponse are disabled.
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
        Reste.Visible = False
        ' Assigning a DateTime to Text relies on implicit conversion, which formats the date and
        ' time with the current culture.
        DateDuJour.Text = DateTime.Now
        ' Copies whatever the Login control on the Identification form holds at this moment;
        ' nothing is re-read later if that control changes.
        NomUtilisateur.Text = Identification.Login.Text
        ' Index 1 is the second row, and SubItems(0) is that row's first field, the same as its
        ' item text; if Matiere.txt has fewer than two lines the indexer throws
        ' ArgumentOutOfRangeException. For example, a second line "A|B" shows "A".
        MatiereFait.Text = ListView2.Items.Item(1).SubItems(0).Text
        ' Also the second row, but its second field: the second line of Lecon.txt must contain at
        ' least one pipe, so "1|Le nom" shows "Le nom", while a line with no pipe makes
        ' SubItems(1) throw.
        LessonFait.Text = ListView3.Items.Item(1).SubItems(1).Text
        ' Takes the ListView6 row at index y. y must lie between 0 and the number of lines in
        ' QuestionArticleGenre.txt minus one, or the indexer throws.
        QuestionArticleGenre = ListView6.Items.Item(y)

    End Sub

    ''' <summary>
    ''' Reads the file at sPath line by line into ListView1, one row per line. It returns True when
    ''' opening and reading finish without an exception, and False otherwise.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        ' Starts False, so any exception caught below leaves the function returning False.
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            ' Len returns 0 for both an empty string and Nothing, and only then is the path
            ' replaced by the textfile1 field; the default argument is not empty, so this fallback
            ' applies only when a caller passes an empty path.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Overwrites the argument, so rows split on the pipe whatever separator the caller
            ' passes.
            sSeperator = "|"
            ' The reader opens the path immediately. A missing or locked file throws here, and
            ' control jumps to the Catch, returning False with no rows added.
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Details view with grid lines and whole-row selection lays each row's fields out
                ' across the row, and a click selects the whole row.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Post-tested loop: ReadLine returns Nothing at end of stream, which both skips
                ' the add and ends the loop, so an empty file adds no rows.
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Each pipe starts a new field: "le|chat|m" gives three strings, a
                        ' trailing pipe adds an empty last field, and an empty line gives one
                        ' empty string, which still becomes a blank row.
                        oArr = sLine.Split(sSeperator)
                        ' The first array element becomes the item text, also reachable as
                        ' SubItems(0), and the rest become SubItems(1), SubItems(2) and so on, in
                        ' file order.
                        lvi = New ListViewItem(oArr)
                        ' Rows are appended after any existing items, so calling this twice on the
                        ' same list repeats every row.
                        ListView1.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                ' Releases the file once ReadLine has returned Nothing.
                oRead.Close()
            End If
            ' Set only when opening and reading finished without an exception.
            bRet = True
        Catch oException As Exception
        End Try
        ' Load discards this value, so a failed read shows only as an empty or partial ListView1.
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but it fills ListView2 and falls back to textfile2 on an empty
    ''' path. Load later reads the first field of this list's second row.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            ' Fallback used only when the caller passes an empty path or Nothing.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Field order in each line decides column order: the first field is what
                        ' Load copies into MatiereFait.
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ' Row n of the file becomes index n minus 1 here, so the second line is
                        ' index 1.
                        ListView2.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView3, with textfile3 as the empty-path fallback. Load reads the second
    ''' field of this list's second row, so that line needs at least two fields.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        ' For example, "1|Le nom" splits into two fields, giving item text "1" and
                        ' SubItems(1) "Le nom".
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView3.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView4, with textfile4 as the fallback; Load reads no row from this list.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            ' A missing file throws here, and the Catch returns False with ListView4 left empty.
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView4.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView5, with textfile5 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ' One item per line, appended in file order.
                        ListView5.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView6, with textfile6 as the fallback. Load then picks the row at index
    ''' y, so the file must have more than y lines.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Every line becomes a row, blank lines included, so a blank line still
                        ' counts when index y is chosen.
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ' The position of a line in the file is the index Load uses: with y = 0
                        ' the first line is taken.
                        ListView6.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView7, with textfile7 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView7.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView8, with textfile8 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ' Appended rows keep file order, so the first line is index 0.
                        ListView8.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView9, with textfile9 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView9.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView10, with textfile10 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Lines with different field counts give rows with different numbers of
                        ' sub-items.
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView10.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView11, with textfile11 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView11.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView12, with textfile12 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView12.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView13, with textfile13 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            ' An exception here or during reading is swallowed, so the list may be empty without
            ' any message.
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView13.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView14, with textfile14 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView14.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView15, with textfile15 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView15.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView16, with textfile16 as the fallback; Load passes the path of Nom.txt.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ListView16.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same steps for ListView17, the last list Load fills, with textfile17 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArr() As String
        Dim oTreeList As New ArrayList()
        Dim bRet As Boolean = False
        Dim lvi As ListViewItem
        Try
            Dim sLine As String = ""
            Dim oRead As System.IO.StreamReader
            If Len(sPath) = 0 Then sPath = textfile17
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        ' The separator is the pipe set just above, not any value passed by the
                        ' caller.
                        oArr = sLine.Split(sSeperator)
                        lvi = New ListViewItem(oArr)
                        ' Rows are added after any that ListView17 already holds.
                        ListView17.Items.Add(lvi)
                    End If
                Loop While Not sLine Is Nothing
                oRead.Close()
            End If
            bRet = True
        Catch oException As Exception
        End Try
        ' True means the whole file was read without an exception; the caller ignores it.
        Return bRet
    End Function


End Class
