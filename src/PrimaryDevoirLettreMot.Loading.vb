Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.IO.StreamWriter
Imports System.Runtime.InteropServices

Partial Public Class PrimaryDevoirLettreMot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens. It fills each list from its file first, then reads rows from those
    ''' lists, so the loads must stay ahead of the reads at the end.
    ''' </summary>
    Private Sub PrimaryDevoirLettreMot_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The caption is the assembly name. Later lines assign the same value again.
        Me.Text = My.Application.Info.AssemblyName
        ' Each path is chemin plus a fixed relative part. Each file goes into its own list, from
        ' ListView1 here through ListView17 for Question.txt. Return values are ignored, so a file
        ' that fails to load just leaves its list empty, except QuestionLettreMot.txt: the form
        ' reads its rows, so it closes when that file fails to load.
        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView17(chemin + "\SYVEBEX\Questionnaire\Devoir\Question.txt", "|")

        ' Levels are added in this order, so their list indexes are 0, 1 and 2.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")
        ' Result feedback, the timer and the answer controls start hidden or disabled. Of this
        ' group, only masquer is made visible.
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
        ' CStr formats the date and time with the current culture, so the text differs between
        ' machines.
        DateDuJour.Text = CStr(Date.Now())
        ' The name is copied once, when the form loads. A later change to the Login text is not
        ' reflected here.
        NomUtilisateur.Text = Identification.Login.Text
        ' SubItems(0) is the item's own text, the first field of the line. Item(1) is the second
        ' line of Matiere.txt, so that file must hold at least two lines, or this throws outside
        ' any Try.
        MatiereFait.Text = ListView2.Items.Item(1).SubItems(0).Text
        ' This reads the second field of the first line of Lecon.txt. That line must hold at least
        ' one "|", or SubItems(1) is out of range.
        LessonFait.Text = ListView3.Items.Item(0).SubItems(1).Text
        ' i must be a valid row index of the lines loaded from QuestionLettreMot.txt.
        QuestionLettreMot = ListView5.Items.Item(i)
    End Sub
    ''' <summary>
    ''' Reads a "|" separated text file into ListView1, one row per line. Returns True only when the
    ''' whole file was read without an exception. The default path only applies when no argument is
    ''' given.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            ' Len of Nothing is 0 in Visual Basic, so both a null and an empty path fall back to
            ' textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is always "|", whatever the caller passed.
            sSeperator = "|"
            ' Opening the reader throws for a missing file before the existence check below runs.
            ' The empty Catch then turns that into a False return with the list untouched.
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ' Subitems only show as columns in Details view.
                ListView1.View = View.Details  'set lisview to detailed format
                ListView1.GridLines = True  'show grid
                ListView1.FullRowSelect = True  'allow whole line get selected

                Do
                    ' ReadLine returns Nothing only at end of file. An empty line returns "" and
                    ' still adds a row with empty text.
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        ' Empty fields are kept, so columns stay aligned. For example "a||c" gives
                        ' "a", "" and "c".
                        temp = strRead.Split(sSeperator) 'Split the string
                        ' The first field becomes the item text and the rest become subitems. For
                        ' example "a|b|c" gives text "a" and subitems "b" and "c", so SubItems(1)
                        ' is "b".
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ' Rows are appended to what is already in the list. Nothing is cleared
                        ' first, so a second call adds the same rows again.
                        ListView1.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            ' This is reached only when no exception occurred. Rows added before a failure stay in
            ' the list even though the result is False.
            blnOK = True

        Catch ex As Exception
        End Try

        Fill_TreeView = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader as Fill_TreeView, for ListView2. The form loads Matiere.txt through it, and the
    ''' load handler reads its second row.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile2.
                sPath = textfile2
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView2.View = View.Details  'set lisview to detailed format
                ListView2.GridLines = True  'show grid
                ListView2.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView2.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView2 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView3. The form loads Lecon.txt through it, and the load handler reads
    ''' field two of its first row.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile3.
                sPath = textfile3
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView3.View = View.Details  'set lisview to detailed format
                ListView3.GridLines = True  'show grid
                ListView3.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView3.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView3 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView4. The form loads OptionResultat.txt through it.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile4.
                sPath = textfile4
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView4.View = View.Details  'set lisview to detailed format
                ListView4.GridLines = True  'show grid
                ListView4.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView4.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView4 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView5. The form loads QuestionLettreMot.txt through it, and the load
    ''' handler picks row i from it.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile5.
                sPath = textfile5
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView5.View = View.Details  'set lisview to detailed format
                ListView5.GridLines = True  'show grid
                ListView5.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView5.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Fill_TreeView5 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView6. The form loads QuestionArticleGenre.txt through it.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile6.
                sPath = textfile6
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView6.View = View.Details  'set lisview to detailed format
                ListView6.GridLines = True  'show grid
                ListView6.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView6.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView6 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView7. The form loads QuestionAntoSynoHomo.txt through it.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile7.
                sPath = textfile7
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView7.View = View.Details  'set lisview to detailed format
                ListView7.GridLines = True  'show grid
                ListView7.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView7.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView7 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView8. The form loads QuestionPresentFuturImparfait.txt through it.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile8.
                sPath = textfile8
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView8.View = View.Details  'set lisview to detailed format
                ListView8.GridLines = True  'show grid
                ListView8.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView8.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView8 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView9. The form loads QuestionPasseSimpleComposePlusque.txt through it.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile9.
                sPath = textfile9
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView9.View = View.Details  'set lisview to detailed format
                ListView9.GridLines = True  'show grid
                ListView9.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView9.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView9 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView10. The form loads QuestionPronom.txt through it.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile10.
                sPath = textfile10
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView10.View = View.Details  'set lisview to detailed format
                ListView10.GridLines = True  'show grid
                ListView10.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView10.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView10 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView11. The form loads QuestionAccord.txt through it.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile11.
                sPath = textfile11
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView11.View = View.Details  'set lisview to detailed format
                ListView11.GridLines = True  'show grid
                ListView11.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView11.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView11 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView12. The form loads QuestionAnalyseGrammaticale.txt through it.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile12.
                sPath = textfile12
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView12.View = View.Details  'set lisview to detailed format
                ListView12.GridLines = True  'show grid
                ListView12.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView12.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView12 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView13. The form loads QuestionOrthographeAdverbe.txt through it.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile13.
                sPath = textfile13
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView13.View = View.Details  'set lisview to detailed format
                ListView13.GridLines = True  'show grid
                ListView13.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView13.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView13 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView14. The form loads QuestionVerbe.txt through it.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile14.
                sPath = textfile14
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView14.View = View.Details  'set lisview to detailed format
                ListView14.GridLines = True  'show grid
                ListView14.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView14.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView14 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView15. The form loads QuestionAdjectifs.txt through it.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile15.
                sPath = textfile15
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView15.View = View.Details  'set lisview to detailed format
                ListView15.GridLines = True  'show grid
                ListView15.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView15.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView15 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView16. The form loads Nom.txt through it.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile16.
                sPath = textfile16
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView16.View = View.Details  'set lisview to detailed format
                ListView16.GridLines = True  'show grid
                ListView16.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView16.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView16 = blnOK
    End Function 'FillTree
    ''' <summary>
    ''' Same loader, for ListView17. The form loads Question.txt through it as the last file.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim temp() As String 'For Spliting
        Dim ArrList As New ArrayList
        Dim MyItem As ListViewItem
        Dim reader As IO.StreamReader
        Dim strRead As String
        Dim blnOK As Boolean = False

        Try
            strRead = ""
            If Len(sPath) = 0 Then
                ' Null or empty path falls back to textfile17.
                sPath = textfile17
            End If
            sSeperator = "|"
            reader = New IO.StreamReader(sPath) 'Initialize Reader

            If System.IO.File.Exists(sPath) Then 'Check if file exist
                ListView17.View = View.Details  'set lisview to detailed format
                ListView17.GridLines = True  'show grid
                ListView17.FullRowSelect = True  'allow whole line get selected

                Do
                    strRead = reader.ReadLine
                    If Not strRead Is Nothing Then
                        temp = strRead.Split(sSeperator) 'Split the string
                        MyItem = New ListViewItem(temp) 'Create listview entry
                        ListView17.Items.Add(MyItem) 'add to listview
                    End If

                Loop Until strRead Is Nothing

                reader.Close() 'Close Reader
            End If

            blnOK = True

        Catch ex As Exception
        End Try
        Fill_TreeView17 = blnOK
    End Function 'FillTree
End Class
