' Loads the form's data on startup: the Load handler builds seventeen paths under the folder
' prefix chemin and passes each to a matching loader, which reads a "|"-separated text file into
' its own ListView, one row per line. The loaders run one after another and share nothing but the
' form's controls. Only the result for Matiere.txt is tested. ListView3 and ListView5 are read
' afterwards without any check. After loading, the handler sets the starting visibility and
' enabled state of the exercise controls and copies cells from ListView2, ListView3 and ListView5,
' so those lists must already hold enough rows when the copies run.
Imports System.IO
Imports System.Media
Imports System.Drawing.Printing


Partial Public Class C1DevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All fill calls must run before the assignments at the end, because those index into
    ''' ListView2, ListView3 and ListView5. A loader that fails leaves its list empty or partly
    ''' filled, and the later indexing then throws inside Load.
    ''' </summary>
    Private Sub C1DevoirAnalyseGrammaticale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the window title to the assembly name. The same assignment follows each loader call
        ' below, and no loader here changes Me.Text.
        Me.Text = My.Application.Info.AssemblyName
        ' GestionDevoirCycle1.txt goes into ListView1. The Boolean result is discarded and
        ' Fill_TreeView shows no message, so a missing or unreadable file leaves ListView1 empty
        ' without notice.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' Only this result is kept, and it gates the MatiereFait assignment below. True means the
        ' file opened and was fully read, not that it has at least two rows.
        Dim matiereChargee As Boolean = Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt fills ListView3, whose second row is read later without a check. If this load
        ' fails, Fill_TreeView3 shows the error and the LessonFait assignment then throws.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt fills ListView4. Failures are shown in a message box, and the Load
        ' handler reads none of its rows.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' QuestionLettreMot.txt fills ListView5, which supplies the row taken by the last
        ' statement of this handler.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' This and the loaders that follow, up to Question.txt, fill ListView6 through ListView17.
        ' They report nothing on failure, and their results are ignored.
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\Question.txt")
        ' The three entries are appended after any items NiveauFait already holds from the
        ' designer.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")
        ' ImageRater, ImageTrouver, TexteRater, TexteTrouver, Chrono, TempsFini and Reste start
        ' hidden, and masquer starts shown. BtnOperation, BtnReponse and Reponse start disabled,
        ' and this handler does not enable them again.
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
        ' Date.Now is turned into text using the current culture's date and time formats, so the
        ' label shows the moment the form loaded.
        DateDuJour.Text = Date.Now
        ' Reads the Login control of the Identification form through its Visual Basic default
        ' instance. If that instance does not exist yet, one is created here and the text is
        ' whatever that new instance holds.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items(1) is the second line of Matiere.txt, and SubItems(0) is that line's first field.
        ' For a second line "A|B", MatiereFait shows "A". A file with a single line still makes
        ' the loader return True, and then this index throws.
        If matiereChargee Then MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' SubItems(1) is the second field of Lecon.txt's second line, so "L1|Voyelles" gives
        ' "Voyelles". The read is unguarded, so the file needs at least two lines and that line
        ' needs at least two fields.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text
        ' Stores one ListViewItem of ListView5 in QuestionLettreMot. The index used must fall
        ' within the rows Fill_TreeView5 loaded, or Load throws here.
        QuestionLettreMot = ListView5.Items(i)
    End Sub


    ''' <summary>
    ''' Reads a "|"-separated text file line by line into ListView1 and sets detail view with grid
    ''' lines and full-row selection. Returns True on success and False if any step throws.
    ''' Fill_TreeView2 to Fill_TreeView17 follow the same steps for their own list and fallback
    ''' file; Fill_TreeView2 to Fill_TreeView5, whose lists the form reads, also show the error.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            ' Len returns 0 for both Nothing and an empty string, so either one falls back to
            ' textfile1. The default parameter value applies only when the argument is omitted,
            ' and the Load handler always passes a full path.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every call splits on "|" whatever the
            ' caller passes.
            sSeperator = "|"
            ' The reader is opened before the existence check. A missing file therefore throws
            ' from this constructor, skips everything up to the Catch and makes the function
            ' return False.
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ' The view settings are applied only after the file has opened. A failed load
                ' leaves ListView1 with its designer settings.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                ' ReadLine returns Nothing only at end of file. A blank line returns an empty
                ' string, which splits into one empty field and becomes a row with empty text, so
                ' blank lines in the file show up as empty rows.
                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        ' Split keeps empty fields: "a||b" gives "a", "" and "b". The ListViewItem
                        ' uses the first string as its text (SubItems(0)) and the rest as further
                        ' subitems. Rows are appended without clearing the list, so calling this
                        ' again adds every line a second time.
                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView1.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                ' Reached only after the whole file was read. An exception part-way through leaves
                ' the rows added so far in ListView1.
                sr.Close()

            End If

            ' True means the file opened and every line was added. It says nothing about how many
            ' rows there are.
            blnRetour = True

        Catch ex As Exception

        End Try


        ' False is returned for any exception; the Catch above discards it without a message.
        Return blnRetour
    End Function

    ''' <summary>
    ''' Same steps for ListView2, with textfile2 as the fallback path. Unlike Fill_TreeView, the
    ''' Catch shows the exception message, and this return value is the one the Load handler tests
    ''' before reading ListView2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            ' For Matiere.txt, a missing file throws here and reaches the message box below, so
            ' the user sees the error before the form appears.
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ' Each line of Matiere.txt becomes one row. The Load handler takes the
                        ' first field of the second row, so the order of lines in the file decides
                        ' what MatiereFait shows.
                        ListView2.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception
            ' The message box blocks until the user dismisses it. The method then returns False,
            ' and any rows already added stay in ListView2.
            MessageBox.Show(ex.Message)
        End Try


        Return blnRetour
    End Function

    ''' <summary>
    ''' Same steps for ListView3, with textfile3 as the fallback. The Load handler reads the second
    ''' field of row 1 from ListView3 whatever this returns.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile3

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ' Fields beyond the second on a Lecon.txt line are kept as extra subitems
                        ' but are not read by the Load handler.
                        ListView3.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception
            ' After this message, the Load handler still indexes ListView3, so a failure here is
            ' followed by an exception at the LessonFait assignment.
            MessageBox.Show(ex.Message)
        End Try


        Return blnRetour
    End Function


    ''' <summary>
    ''' Same steps for ListView4, with textfile4 as the fallback. Errors are shown in a message box,
    ''' and the Load handler ignores the result.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile4

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ' Rows from OptionResultat.txt go into ListView4 in file order, one per
                        ' line, blank lines included.
                        ListView4.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView5, with textfile5 as the fallback. The Load handler's last statement
    ''' takes a row from ListView5, so a failed or short load here makes that statement throw.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView5.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception
            ' Shows the error text; the return value is False, but the Load handler does not test
            ' it.
            MessageBox.Show(ex.Message)
        End Try


        Return blnRetour
    End Function

    ''' <summary>
    ''' Same steps for ListView6, with textfile6 as the fallback. The Catch is empty, so a failed
    ''' load leaves ListView6 empty or partly filled with no message, and the caller discards the
    ''' False.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            ' textfile6 is used only when the caller passes Nothing or an empty string, which the
            ' Load handler never does.
            If Len(sPath) = 0 Then sPath = textfile6

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView6.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView7, with textfile7 as the fallback. Errors are swallowed silently.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile7

            sSeperator = "|"
            ' A missing QuestionAntoSynoHomo.txt throws here, so ListView7 keeps its designer view
            ' settings and no rows.
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView7.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView8, with textfile8 as the fallback. It reports nothing on failure.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile8

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ' Each line becomes a row whose column count equals its number of
                        ' "|"-separated fields. Lines with different field counts give rows of
                        ' different widths.
                        ListView8.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView9, with textfile9 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile9

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView9.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView10, with textfile10 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile10

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView10.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView11, with textfile11 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile11

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView11.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView12, with textfile12 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile12

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView12.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView13, with textfile13 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile13

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView13.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView14, with textfile14 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile14

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView14.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView15, with textfile15 as the fallback. Errors are swallowed.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile15

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView15.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView16, with textfile16 as the fallback. It loads Nom.txt and swallows
    ''' errors.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile16

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView16.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        Return blnRetour
    End Function
    ''' <summary>
    ''' Same steps for ListView17, with textfile17 as the fallback. It is the last loader the Load
    ''' handler calls, just before the level entries are added.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arrSource As New ArrayList
        Dim blnRetour As Boolean = False

        Try
            Dim li As System.Windows.Forms.ListViewItem
            Dim sr As StreamReader
            Dim var As String = ""

            If Len(sPath) = 0 Then sPath = textfile17

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True


                Do
                    var = sr.ReadLine()
                    If var IsNot Nothing Then

                        sSplit = var.Split(sSeperator)
                        li = New System.Windows.Forms.ListViewItem(sSplit)
                        ListView17.Items.Add(li)
                    End If

                Loop While var IsNot Nothing

                ' Closes the reader only on the success path. An exception thrown while reading
                ' goes straight to the empty Catch.
                sr.Close()

            End If

            blnRetour = True

        Catch ex As Exception

        End Try


        ' The Load handler ignores this value, so a False here has no visible effect.
        Return blnRetour
    End Function
End Class
