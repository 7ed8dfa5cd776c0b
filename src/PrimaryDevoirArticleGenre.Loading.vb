' Loads seventeen pipe-delimited text files from the SYVEBEX\Questionnaire\Devoir folder under
' chemin into seventeen ListView controls when the form opens, then sets the controls' starting
' state. The Load handler calls Fill_TreeView through Fill_TreeView17 in a fixed order. Each of
' these opens one file, splits every line on "|" and appends one row per line to its own ListView.
' After all the fills, Load reads specific rows back out of ListView2, ListView3 and ListView6, so
' those fills must run first and their files must hold enough rows. Load also adds three labels to
' NiveauFait and hides or disables the answer and result controls.
Partial Public Class PrimaryDevoirArticleGenre
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds each file path by appending a fixed relative path to chemin and hands it to the
    ''' matching Fill_TreeView method. The Boolean each fill returns is never checked here, so a
    ''' failed fill leaves that ListView empty and Load moves on. The rows pulled out at the end
    ''' depend on the fills having run. An exception thrown by those reads is not caught here, and
    ''' it stops Load before its later lines run.
    ''' </summary>
    Private Sub PrimaryDevoirArticleGenre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the window title to the assembly name. Every later assignment in this block writes
        ' the same value, so the title after Load is the assembly name whatever the fills do.
        Me.Text = My.Application.Info.AssemblyName
        ' Passing a non-empty path here means the method's default path and its textfile1 fallback
        ' are not used. The "|" argument is also overwritten inside the method.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt", "|")
        ' Items are appended in this order, so their indexes are 0, 1 and 2. Any existing items in
        ' NiveauFait stay ahead of them.
        NiveauFait.Items.Add("L'article d'un mot")
        NiveauFait.Items.Add("Le féminin des noms")
        NiveauFait.Items.Add("Le masculin des noms")
        ' The result images and texts, Chrono, TempsFini and Reste start hidden, and BtnOperation,
        ' BtnReponse and Reponse start disabled. Of the controls touched in this block, masquer is
        ' the only one made visible.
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
        ' Date.Now is converted to a string for Text using the current culture's date and time
        ' format.
        DateDuJour.Text = Date.Now
        ' Reads the Login control's text from the Identification form, so that form and its Login
        ' control must exist when this form loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items(1) is the second row of ListView2, which comes from the second line of
        ' Matiere.txt, so the file needs at least two lines or this throws. SubItems(0) is the
        ' row's own text, which is that line's first "|" field.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Takes the second "|" field of the second line of Lecon.txt. For example, the line
        ' "x|Leçon 2" gives "Leçon 2". A line with no "|" has only one subitem, so SubItems(1)
        ' throws.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text
        ' y indexes the rows loaded from QuestionArticleGenre.txt and must lie between 0 and
        ' ListView6.Items.Count - 1, or this line throws.
        QuestionArticleGenre = ListView6.Items(y)
    End Sub


    ''' <summary>
    ''' Reads the file line by line into ListView1, one row per line. It returns True once the whole
    ''' file has been read and False if any exception occurs. The default path has no drive or root
    ''' folder, so it would resolve against the current directory, but Load always passes a full
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        ' Starts as False and becomes True only after the read loop ends without an exception, so
        ' False means the open or the read failed.
        Fill_TreeView = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            ' An empty path falls back to textfile1. A Nothing path also gives Len 0 and takes
            ' this fallback.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Any separator the caller passes is replaced here, so lines are always split on "|".
            sSeperator = "|"
            ' The StreamReader constructor opens the file and throws if it is missing or
            ' unreadable. The Catch then swallows that exception and the method returns False, so
            ' the Exists test below only runs for a file that already opened.
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ' These display settings are applied on every call, before any rows are added.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' The loop reads until ReadLine returns Nothing at the end of the stream. The
                ' inner test keeps that final Nothing from becoming a row.
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        ' "un|chat|masculin" splits into three strings: "un", "chat" and
                        ' "masculin". An empty line splits into one empty string, which still adds
                        ' a blank row.
                        nAns = sData.Split(CChar(sSeperator))
                        ' The first array element becomes the row's text, and each later element
                        ' becomes a further subitem, in file order.
                        oItem = New ListViewItem(nAns)
                        ' Rows are appended without clearing the ListView first, so calling this
                        ' again adds every line a second time.
                        ListView1.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView2 in the same way from the given path, or from textfile2 when the path is
    ''' empty. Load later reads this list's second row to set MatiereFait.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView2 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            ' A missing Matiere.txt makes this constructor throw, so ListView2 stays empty and
            ' Load's Items(1) access fails.
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView2.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView3 from the given path, or from textfile3 when the path is empty, splitting
    ''' each line on "|".
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView3 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ' Each appended row keeps the line's fields as subitems. Load reads
                        ' subitem 1 of row 1 from this list, so the second line of Lecon.txt needs
                        ' at least two fields.
                        ListView3.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView4 from the given path, or from textfile4 when the path is empty. Load does not
    ''' read anything from this list.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView4 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView4.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView5 from the given path, or from textfile5 when the path is empty. It returns
    ''' False on any open or read exception.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView5 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView5.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView6 from the given path, or from textfile6 when the path is empty. This is the
    ''' list Load indexes with y.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView6 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ' Row order in ListView6 follows line order in the file, so index y points
                        ' at line y + 1 of QuestionArticleGenre.txt.
                        ListView6.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView6 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView7 from the given path, or from textfile7 when the path is empty, one row per
    ''' line.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView7 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView7.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView7 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView8 from the given path, or from textfile8 when the path is empty. Existing rows
    ''' are kept and new rows are appended after them.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView8 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView8.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView8 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView9 from the given path, or from textfile9 when the path is empty, using "|"
    ''' whatever separator is passed.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView9 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView9.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView9 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView10 from the given path, or from textfile10 when the path is empty. Blank lines
    ''' produce rows with empty text.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView10 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView10.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView10 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView11 from the given path, or from textfile11 when the path is empty. It returns
    ''' True only after reading to the end of the file.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView11 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView11.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView11 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView12 from the given path, or from textfile12 when the path is empty, with one
    ''' subitem per "|" field.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView12 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView12.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView12 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView13 from the given path, or from textfile13 when the path is empty. Any
    ''' exception is caught here and only shows up as a False result.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView13 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView13.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView13 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView14 from the given path, or from textfile14 when the path is empty, applying
    ''' Details view, grid lines and full-row selection.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView14 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView14.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView14 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView15 from the given path, or from textfile15 when the path is empty. Lines with
    ''' different field counts give rows with different subitem counts.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView15 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView15.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView15 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView16 from the given path, or from textfile16 when the path is empty, appending
    ''' rows in file order.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView16 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView16.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            Fill_TreeView16 = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fills ListView17 from the given path, or from textfile17 when the path is empty. It is the
    ''' last fill Load runs before it starts setting up controls.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim klines As New ArrayList
        Dim nAns As String()
        Fill_TreeView17 = False
        Try
            Dim sData As String = "", oItem As ListViewItem
            If Len(sPath) = 0 Then sPath = textfile17
            sSeperator = "|"
            Dim oFS As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    sData = oFS.ReadLine
                    If Not sData Is Nothing Then
                        nAns = sData.Split(CChar(sSeperator))
                        oItem = New ListViewItem(nAns)
                        ListView17.Items.Add(oItem)
                    End If
                Loop While Not sData Is Nothing
                oFS.Close()
            End If
            ' Reached only when the stream opened and was read to its end, so True here means
            ' every line of the file was added to ListView17.
            Fill_TreeView17 = True
        Catch ex As Exception

        End Try

    End Function



End Class
