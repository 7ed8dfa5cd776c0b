' Fills a homework form with data when it loads. Load reads a series of '|'-delimited text files
' from the SYVEBEX\Questionnaire\Devoir folder under chemin into ListView controls, adds the three
' NiveauFait entries, and sets which controls start hidden or disabled. It then copies fixed rows
' from those lists into the subject and lesson boxes and into PrimaryQuestionCercle and Nom. Each
' Fill_TreeViewN is the same reader bound to ListViewN and to its own fallback field textfileN: it
' opens the file, splits every line on '|', and appends one row per line. Rows are only ever
' appended, never cleared.
Imports System.Collections
Imports System.IO

Partial Public Class PrimaryDevoirCercle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers in this class attach to these controls through Handles clauses;
    ''' Load sets the starting Visible and Enabled state of most of them.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 through ListView16 are each filled by the Fill_TreeView function with the matching
    ''' number (plain Fill_TreeView for ListView1), one row per line of its file.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Row indexes used by Load: y selects the row taken from ListView6 and r the row taken from
    ''' ListView15. As Integer fields they are 0 until something assigns them, and a value at or
    ''' beyond the list's row count makes Items() throw.
    ''' </summary>
    Dim y, r As Integer
    Dim surface As Double

    ''' <summary>
    ''' Runs when the form is first loaded, before it is shown: reads every file into its list, adds
    ''' the level entries, sets the starting control state, shows the date and login, and only then
    ''' reads fixed rows out of the filled lists.
    ''' </summary>
    Private Sub PrimaryDevoirCercle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title becomes the assembly name before the first read and is set to that same value
        ' again between each read below.
        Me.Text = My.Application.Info.AssemblyName

        ' Each Fill_TreeViewN fills ListViewN, and Load never checks the Boolean they return, so a
        ' missing or unreadable file only shows up later as an empty list (Matiere.txt, Lecon.txt,
        ' PrimaryQuestionCercle.txt and Nom.txt also show the error in a message first). The index
        ' reads further down depend on ListView2, ListView3, ListView6 and ListView15 being filled
        ' first, so these calls must stay ahead of them.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' The first row of Matiere.txt later supplies MatiereFait.Text.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' The tenth row of Lecon.txt later supplies LessonFait.Text, so this file needs at least
        ' ten lines.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt goes into ListView4; its reader shows no message when it fails.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' QuestionRectangle.txt through QuestionCommerce.txt fill ListView5 to ListView14 in this
        ' order; Load itself reads no rows from those lists afterwards.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionCercle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' Appended in this order, the three entries take indexes 0, 1 and 2; they are added each
        ' time Load runs, without clearing Items first.
        NiveauFait.Items.Add("Calculation of the diameter")
        NiveauFait.Items.Add("circumference")
        NiveauFait.Items.Add("surface")


        ' Starting state: both result pictures and both result labels, Chrono, TempsFini and
        ' Reponse2 hidden, masquer shown, and BtnOperation, BtnReponse and Reponse disabled until
        ' other code changes them.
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
        Reponse2.Visible = False

        ' Assigning a Date to Text converts it to a string in the current culture's date and time
        ' format; the value is taken once here and does not update afterwards.
        DateDuJour.Text = System.DateTime.Now
        ' Copies the text Login on Identification holds at this moment; later changes there are
        ' not reflected here.
        NomUtilisateur.Text = Identification.Login.Text

        ' SubItems(0) of a ListViewItem is its own Text, the first '|' field of the line: a line
        ' "A|B" gives "A". Matiere.txt needs at least one line; if ListView2 is empty, Items(0)
        ' throws ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 9 is the tenth line of Lecon.txt; with only nine lines read, Items(9) throws
        ' ArgumentOutOfRangeException.
        LessonFait.Text = ListView3.Items(9).SubItems(0).Text
        ' Takes the row at index y of ListView6, the list read from PrimaryQuestionCercle.txt;
        ' with y at 0 this is that file's first line.
        PrimaryQuestionCercle = ListView6.Items(y)

        ' Takes the row at index r of ListView15, the list read from Nom.txt; an empty Nom.txt
        ' makes this throw even with r at 0.
        Nom = ListView15.Items(r)
    End Sub

    ''' <summary>
    ''' Reads a '|'-delimited file into ListView1, one row per line, and returns True unless an
    ''' exception was raised. The default sPath applies only when the argument is omitted. Rows are
    ''' appended, so a second call lists every line twice. Any exception is discarded silently and
    ''' False is returned, keeping whatever rows were added before the failure.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                             Optional ByVal sSeperator As String = "|") As Boolean

        ' Preallocated with 17 slots, but Split replaces the array with one sized to each line's
        ' field count, so lines may have any number of fields.
        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try

            Line = ""

            ' Len returns 0 for both an empty string and Nothing, so either one switches to
            ' textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passes is overwritten here, so files are always split
            ' on '|'.
            sSeperator = "|"

            ' The StreamReader constructor throws for a missing or unreadable file, which jumps to
            ' the Catch with result still False; the File.Exists test below is reached only after
            ' the file was opened.
            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ' Subitems appear as columns only in Details view; these settings are applied only
                ' once the file has opened.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing at the end of the file, which skips the add and
                    ' ends the loop; an empty line returns an empty string and still adds a row
                    ' with empty Text.
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' Split keeps empty fields: "A||C" gives three fields with an empty middle
                        ' one, so each field stays in the same column as in the file.
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView1.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            ' Reached whenever no exception occurred, including an empty file that added no rows,
            ' so True does not promise that any row exists.
            result = True

        Catch ex As Exception

        End Try
        ' False only when the Catch ran.
        Return result
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, reading into ListView2 with textfile2 as the fallback path; a read
    ''' error is also shown in a message.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""


            ' Used only when the caller passes an empty string or Nothing; Load always passes a
            ' path built from chemin.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' Each line's first field becomes the row Text, which is what Load later
                        ' reads from row 0.
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView2.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception
            ' After the message, execution continues and False is returned; if no row was added,
            ' Load then throws at ListView2.Items(0).
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, reading into ListView3 with textfile3 as the fallback path; a read
    ''' error is also shown in a message.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                          Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String


        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try

            Line = ""

            ' The textfile3 fallback applies only to an empty or Nothing sPath.
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' Every line, including blank ones, counts toward the ten rows Load needs
                        ' for Items(9).
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView3.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception
            ' After the message, False is returned; with fewer than ten rows read, Load then
            ' throws at ListView3.Items(9).
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader as Fill_TreeView, filling ListView4 and falling back to textfile4 when sPath is
    ''' empty; an exception is discarded without a message and False is returned.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                       Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            ' An explicit empty string, not the omitted argument, is what selects textfile4.
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView4.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            ' True also when the file opened but held no lines.
            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView5, with textfile5 as the fallback path; failures are silent and
    ''' return False.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String


        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' Split on '|' here too, regardless of the separator argument, because it
                        ' was overwritten above.
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView5.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, reading into ListView6 with textfile6 as the fallback path; a read
    ''' error is also shown in a message.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                         Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            ' The textfile6 fallback applies only to an empty or Nothing sPath; Load passes
            ' PrimaryQuestionCercle.txt.
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' The row order of ListView6 follows the file's line order, which is what
                        ' the index y in Load counts.
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView6.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception
            ' After the message, False is returned; Load then throws at ListView6.Items(y) when y
            ' is not below the number of rows read.
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView7, with textfile7 as the fallback path; an exception is discarded
    ''' without a message.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                          Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' Each line's first field is shown in the first column; the remaining
                        ' fields fill the following columns in order.
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView7.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView8, with textfile8 as the fallback path; failures are silent and
    ''' return False.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                         Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try

            Line = ""

            ' The default sPath is not empty, so textfile8 is used only when a caller passes an
            ' empty string or Nothing.
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView8.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView9, with textfile9 as the fallback path; an exception is discarded
    ''' without a message.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                         Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView9.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView10, with textfile10 as the fallback path; failures are silent and
    ''' return False.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                         Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView10.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView11, with textfile11 as the fallback path; an exception is discarded
    ''' without a message.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String


        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try

            Line = ""

            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView11.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView12, with textfile12 as the fallback path; failures are silent and
    ''' return False.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String


        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView12.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView13, with textfile13 as the fallback path; an exception is discarded
    ''' without a message.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String


        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView13.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView14, with textfile14 as the fallback path; failures are silent and
    ''' return False.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        ' A line without '|' gives a one-element array, so the row has Text only
                        ' and no subitems.
                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView14.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, reading into ListView15 with textfile15 as the fallback path; a read
    ''' error is also shown in a message.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String

        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            ' The textfile15 fallback applies only to an empty or Nothing sPath; Load passes
            ' Nom.txt.
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView15.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception
            ' After the message, False is returned; Load then throws at ListView15.Items(r) when r
            ' is not below the number of rows read.
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same reader for ListView16, with textfile16 as the fallback path; an exception is discarded
    ''' without a message and False is returned.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLines2(16) As String


        Dim lvi As ListViewItem
        Dim arrAllFiles As New ArrayList
        Dim sr As StreamReader
        Dim Line As String
        Dim result As Boolean = False

        Try


            Line = ""

            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            sr = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    Line = sr.ReadLine()

                    If Not Line Is Nothing Then


                        arrLines2 = Line.Split(sSeperator)

                        'Create new ListViewItem
                        lvi = New ListViewItem(arrLines2)

                        'Add the ListViewItem to listview
                        ListView16.Items.Add(lvi)

                    End If

                Loop Until Line Is Nothing


                sr.Close()
            End If

            result = True

        Catch ex As Exception

        End Try
        ' True when the file was opened and read to its end, whatever the number of rows it added.
        Return result
    End Function

End Class
