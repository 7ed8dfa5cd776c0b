' Loads pipe-delimited text files into seventeen list views when the form opens, then sets the
' form's starting labels and control states. The Load handler calls the seventeen Fill functions
' in turn, and each one reads one file line by line and adds one row per line to its own ListView.
' Only the ListView2 load can stop the form: when it fails, the form closes. After loading, Load
' reads specific rows of ListView2, ListView3 and ListView5 into labels and a field, so those
' lists must already hold enough rows. The Fill functions share nothing with each other except the
' form controls they fill and the textfile fields they fall back on.
Imports System.Windows.Forms.CheckState
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO


Partial Public Class PrimaireDevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. Every list must be filled before the lines below that read
    ''' rows from ListView2 and ListView3, so the Fill calls have to stay ahead of them. Each Fill
    ''' result except Fill_TreeView2's is ignored, so a file that fails to load leaves its list empty and Load carries on.
    ''' </summary>
    Private Sub PrimaireDevoirOrthographeAdverbe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is set to the assembly name before each Fill call. The value never changes
        ' between these assignments, so after Load the title is the assembly name whichever calls
        ' succeed.
        Me.Text = My.Application.Info.AssemblyName
        ' The "|" argument passed here is overwritten inside every Fill function, so passing a
        ' different separator would have no effect.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' A False result closes the form and returns at once. This keeps the lines that read
        ' ListView2.Items(1) from running when Matiere.txt could not be opened.
        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") Then
            Me.Close()
            Return
        End If
        Me.Text = My.Application.Info.AssemblyName
        ' Unlike Matiere.txt, this result is not checked. A missing Lecon.txt leaves ListView3
        ' empty, and the read of its second row below then raises an exception out of Load.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' QuestionLettreMot.txt feeds ListView5, which is indexed by i at the end of Load.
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
        Fill_TreeView17(chemin + "\SYVEBEX\Questionnaire\Devoir\Question.txt", "|")
        ' The three level entries come from code rather than from a file, so NiveauFait gets them
        ' even when every load other than Matiere.txt has failed.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")

        ' Starting state: the result images and texts, the chrono, the time-up label and Reste are
        ' hidden, masquer is shown, and the operation and answer controls are disabled.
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

        ' Date.Now goes through Visual Basic's implicit Date-to-String conversion, so the
        ' displayed format follows the current culture.
        DateDuJour.Text = Date.Now
        ' Reads the text in the Login box of the Identification form's default instance, as it
        ' stands at the moment Load runs.
        NomUtilisateur.Text = Identification.Login.Text
        ' Item(1) is the second line of Matiere.txt, not the first, and SubItems(0) is that line's
        ' first field. A file with fewer than two lines makes this throw
        ' ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items.Item(1).SubItems(0).Text()
        ' Takes the second field of Lecon.txt's second line. That line must contain at least one
        ' "|", or SubItems(1) is out of range.
        LessonFait.Text = ListView3.Items.Item(1).SubItems(1).Text()
        ' Stores the ListView5 row at index i. When Load runs, i must already be a valid index
        ' into the rows loaded from QuestionLettreMot.txt.
        QuestionLettreMot = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads a text file into ListView1, one row per line, and returns True when no exception
    ''' occurs; any exception is swallowed and gives False. Rows are appended to whatever ListView1
    ''' already holds, so a second call adds the same lines again. The default path has no chemin
    ''' prefix, so it is resolved against the current directory when a caller omits sPath.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        ' resultat becomes True only after the whole read completes, so an exception at any
        ' earlier step leaves it False.
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            ' Len of Nothing is 0 in Visual Basic, so both an empty string and Nothing switch to
            ' textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator parameter is replaced here, so every call splits on "|" whatever the
            ' caller passed.
            sSeperator = "|"
            ' Opening the reader throws if the file or its folder does not exist. Control then
            ' jumps to Catch, so for a missing file the File.Exists test below is never reached.
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' The detail view, grid lines and full-row selection are applied only after the
                ' file has opened, so a failed load leaves ListView1's display settings as they
                ' were.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' This loop tests at the bottom. ReadLine returns Nothing at end of file, the If
                ' skips that value, and the loop condition then ends the loop. An empty line is
                ' not Nothing, so it still adds a row, with an empty first column.
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' CChar keeps the first character of the separator. For example, "A|B|C"
                        ' splits into three fields, "A||C" gives an empty middle field, and a
                        ' trailing "|" gives an empty last field.
                        champs = ligne.Split(CChar(sSeperator))
                        ' The string-array constructor uses the first field as the item text and
                        ' the remaining fields as subitems, so SubItems(0) is the first field and
                        ' SubItems(1) the second.
                        element = New ListViewItem(champs)
                        ListView1.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                ' Releases the file handle after the last line has been read.
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Same loading rules as Fill_TreeView, into ListView2, falling back to textfile2 when the path
    ''' is empty, but an exception is shown in a message box before False is returned.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            ' An empty or Nothing path falls back to textfile2 rather than textfile1.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' When called from Load, this adds one row per line of Matiere.txt in file
                        ' order, and Load later reads the row at index 1.
                        ListView2.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
            ' The message box blocks until it is dismissed. Load then receives False and closes
            ' the form, so the user sees the error text before the form disappears.
            MessageBox.Show(ex.Message)
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Loads ListView3 under the same line-per-row rules, falling back to textfile3 for an empty
    ''' path, and shows no message on failure. From Load it reads Lecon.txt, whose second row
    ''' supplies LessonFait's text.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Rows keep file order, so row index 1 read in Load is the file's second
                        ' line.
                        ListView3.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView4, from OptionResultat.txt when called by Load or from textfile4 when sPath is
    ''' empty. Load never reads ListView4 back, so the only visible effect is the list's contents
    ''' and its detail-view settings.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView4.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView5, falling back to textfile5. If this load leaves the list empty, the read of
    ''' ListView5.Items(i) at the end of Load throws for any i.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Each item added here can be the one Load later assigns to
                        ' QuestionLettreMot, depending on i.
                        ListView5.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView6 from QuestionArticleGenre.txt when called by Load, or from textfile6 when
    ''' sPath is empty. Each line's fields become its columns in order.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView6.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView7, from QuestionAntoSynoHomo.txt when called by Load or from textfile7 as the
    ''' fallback. Load discards the Boolean result.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView7.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView8 from QuestionPresentFuturImparfait.txt when called by Load, or from
    ''' textfile8 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            ' If opening fails here, the three display settings below are skipped, and ListView8
            ' keeps both its rows and its designed look.
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView8.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView9, from QuestionPasseSimpleComposePlusque.txt when called by Load or from
    ''' textfile9 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    ' A file whose last line ends with a line break produces no extra row, because
                    ' ReadLine returns Nothing rather than an empty string once that break has
                    ' been consumed.
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView9.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView10 from QuestionPronom.txt when called by Load, with textfile10 as the
    ''' empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' A line with no "|" yields a one-element array, so its row has only the
                        ' item text and no subitems.
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView10.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView11 from QuestionAccord.txt when called by Load, or from textfile11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Rows from different lines may have different column counts, because each
                        ' row takes exactly as many fields as its own line splits into.
                        ListView11.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView12 from QuestionAnalyseGrammaticale.txt when called by Load, falling back to
    ''' textfile12.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView12.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView13 from QuestionOrthographeAdverbe.txt when called by Load, falling back to
    ''' textfile13 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView13.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                ' Reached only after the end-of-file Nothing has stopped the loop, so every line
                ' has been added before the handle is released.
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView14 from QuestionVerbe.txt when called by Load, or from textfile14.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    ' Whitespace is not trimmed, so spaces around a "|" remain part of the
                    ' neighbouring fields.
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView14.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView15 from QuestionAdjectifs.txt when called by Load, falling back to textfile15.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView15.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            ' True here also covers a readable file with no lines, which leaves ListView15 with no
            ' added rows.
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView16 from Nom.txt when called by Load, or from textfile16 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView16.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView17 from Question.txt, the last file Load reads before it sets up NiveauFait
    ''' and the controls, falling back to textfile17.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile17
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView17.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            ' This result, like every other except Fill_TreeView2's, is ignored by Load.
            resultat = True
        Catch ex As Exception
        End Try
        Return resultat
    End Function

End Class
