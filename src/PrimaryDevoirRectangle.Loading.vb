' Loads a set of pipe-delimited text files into list views, then puts the form's answer controls
' into their starting state. On Load, each numbered Fill_TreeView reads one file under chemin line
' by line into the ListView with the same number. Each line becomes one ListViewItem, and its
' pipe-separated fields become that item's subitems. Load then fills the NiveauFait choices, hides
' the result pictures, labels and timer, disables the answer inputs, and shows the date and the
' user name. Last, it copies fixed rows out of the filled lists, so the fills must run before
' those lines.
Imports System.IO
Imports System.Media
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class PrimaryDevoirRectangle

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events. Load disables BtnOperation,
    ''' BtnReponse and Reponse and hides Reponse2, so all four start unusable when the form opens.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Load hides both pictures and both labels below them, so none shows until other code makes it
    ''' visible.
    ''' </summary>
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Chrono and TempsFini start hidden and masquer starts visible; Load sets all three before
    ''' anything else can show the form.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 through ListView16 are each filled only by the Fill_TreeView with the same number,
    ''' which appends one row per file line.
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


    Dim Longueur As Integer

    ''' <summary>
    ''' i and r index the row Load takes from ListView5 and from ListView15. As Integer fields they
    ''' are 0 unless set before Load runs, so by default the first line of each file is used.
    ''' </summary>
    Dim i As Integer
    Dim r As Integer

    ''' <summary>
    ''' Runs when the form loads. The order matters: every fill runs first, because the last lines
    ''' index into ListView2, ListView3, ListView5 and ListView15 and need those rows already
    ''' present.
    ''' </summary>
    Private Sub PrimaryDevoirRectangle_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Me.Text holds the assembly name, and Fill_TreeView5 and Fill_TreeView15 use it as the
        ' caption of their error box. The repeated assignments below keep that same value.
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean each fill returns is ignored, so a file that fails to load only shows up as
        ' an empty list, except the rectangle and name files: their failure is reported in a
        ' message and closes the form, since Load reads their rows.
        Dim sFile As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Fill_TreeView(sFile, "|")


        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt fills ListView2, and the first field of its first line later becomes
        ' MatiereFait's text.
        Dim sFile2 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Fill_TreeView2(sFile2, "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt fills ListView3, and its ninth line later supplies LessonFait's text.
        Dim sFile3 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Fill_TreeView3(sFile3, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile4 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Fill_TreeView4(sFile4, "|")

        Me.Text = My.Application.Info.AssemblyName
        ' PrimaryQuestionRectangle.txt fills ListView5, and row i of it is later stored in
        ' PrimaryQuestionRectangle.
        Dim sFile5 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionRectangle.txt")
        ' Me.Close does not end this Sub by itself. Exit Sub is what keeps the remaining fills and
        ' the row indexing from running on a form that is closing.
        If Not Fill_TreeView5(sFile5, "|") Then Me.Close() : Exit Sub

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile6 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt")
        Fill_TreeView6(sFile6, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile7 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt")
        Fill_TreeView7(sFile7, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile8 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt")
        Fill_TreeView8(sFile8, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile9 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt")
        Fill_TreeView9(sFile9, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile10 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt")
        Fill_TreeView10(sFile10, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile11 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt")
        Fill_TreeView11(sFile11, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile12 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt")
        Fill_TreeView12(sFile12, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile13 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Fill_TreeView13(sFile13, "|")

        Me.Text = My.Application.Info.AssemblyName
        Dim sFile14 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Fill_TreeView14(sFile14, "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt fills ListView15, and row r of it is later stored in Nom.
        Dim sFile15 As String = (chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")
        If Not Fill_TreeView15(sFile15, "|") Then Me.Close() : Exit Sub

        ' The entries are added in this order, so index 0 is the perimeter entry, 1 the surface
        ' entry and 2 the length entry. The second text ends with a space, so any code comparing
        ' against it must match that space.
        NiveauFait.Items.Add("Périmètre")
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Longueur")

        ' Both result pictures and labels start hidden.
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False

        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' The buttons and the answer box start disabled, and the second answer box starts hidden.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False


        ' Date.Now is converted to text in the current culture's general format, date and time. It
        ' is captured once here and is not refreshed.
        DateDuJour.Text = Date.Now()
        ' The user name is copied from the Login control on the Identification form at load time.
        ' Later changes to that control do not reach this label.
        NomUtilisateur.Text = Identification.Login.Text

        ' ListView2 must hold at least one row, or Items(0) throws ArgumentOutOfRangeException out
        ' of Load. SubItems(0) is the first pipe-separated field of that line.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 8 is the ninth line of Lecon.txt, so the file needs at least nine lines. Blank
        ' lines count, since they are still added as rows with empty text.
        LessonFait.Text = ListView3.Items(8).SubItems(0).Text


        ' The whole ListViewItem is stored, not its text. With i at 0, ListView5 needs at least
        ' one row; any i at or past the row count throws ArgumentOutOfRangeException.
        PrimaryQuestionRectangle = ListView5.Items(i)
        ' The same rule holds for Nom: r must be below ListView15's row count.
        Nom = ListView15.Items(r)
    End Sub

    ''' <summary>
    ''' Reads one text file into ListView1 and returns True once the whole file has been read. It
    ''' returns False if anything in the Try throws, and the exception is discarded. Rows are
    ''' appended and the list is never cleared, so a second call adds the file's rows again.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        ' Result is set True only after reading finishes, so any exception leaves it False.
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            ' Len returns 0 for both an empty string and Nothing, so either falls back to
            ' textfile1. The default argument is non-empty, so the fallback applies only when a
            ' caller passes one of those explicitly.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so every call splits on the pipe
            ' character whatever value was passed.
            sSeperator = "|"
            ' The reader opens the file before the existence check below. A missing or unreadable
            ' file therefore throws here, skips the rest of the Try and makes the method return
            ' False.
            Dim objReader As New StreamReader(sPath)

            ' Once the reader has opened, this check passes in the normal case. If it were false,
            ' the method would still return True with no rows added.
            If File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection is set before any row is
                ' added.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' The loop tests after each read. ReadLine returns Nothing at end of file, which
                ' skips the add and ends the loop, so an empty file adds no rows and still returns
                ' True.
                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        ' Example: "Rectangle|12|5" splits into three strings. New ListViewItem
                        ' makes "Rectangle" the item text, SubItems(0), with "12" and "5" as
                        ' SubItems(1) and (2). A blank line gives one empty string and is still
                        ' added as an empty row.
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' If a later line throws, the rows already added stay in ListView1 and the
                        ' result is False.
                        ListView1.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView2, with textfile2 as the fallback path. Load
    ''' reads row 0 of this list right after all fills.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' The first field of the first line added here is what Load puts into
                        ' MatiereFait.
                        ListView2.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView3, with textfile3 as the fallback path. Load
    ''' later needs at least nine rows here.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Rows keep file order, so the ninth line read becomes Items(8), the row
                        ' Load copies into LessonFait.
                        ListView3.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView4, with textfile4 as the fallback path. Load
    ''' passes OptionResultat.txt and does not read rows from this list itself.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Each line adds exactly one row, so ListView4's row count equals the
                        ' file's line count, blank lines included.
                        ListView4.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, for ListView5, falling back to textfile5, except that a read error
    ''' is shown in a message box.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            ' This call throws FileNotFoundException when the path does not exist. That exception
            ' reaches the message box below, and Load then closes the form.
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Rows keep file order, so Items(i) in Load is line i + 1 of the file,
                        ' counting from 1.
                        ListView5.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception
            ' MessageBox.Show is modal, so Load does not close the form until the user dismisses
            ' this box. The caption is Me.Text, the assembly name set in Load.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView6, with textfile6 as the fallback path. Load
    ''' passes QuestionCercle.txt.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Each field count per line may differ; a row with fewer fields than
                        ' others simply has fewer subitems.
                        ListView6.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView7, with textfile7 as the fallback path. Load
    ''' passes QuestionTrapeze.txt.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        ' A trailing pipe on a line yields an empty last field, so that row gets
                        ' an extra empty subitem.
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView7.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView8, with textfile8 as the fallback path. Load
    ''' passes QuestionPave.txt.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView8.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView9, with textfile9 as the fallback path. Load
    ''' passes QuestionLosange.txt.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView9.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView10, with textfile10 as the fallback path. Load
    ''' passes QuestionTriangle.txt.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView10.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView11, with textfile11 as the fallback path. Load
    ''' passes QuestionSphere.txt.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView11.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView12, with textfile12 as the fallback path. Load
    ''' passes QuestionCylindre.txt.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView12.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView13, with textfile13 as the fallback path. Load
    ''' passes QuestionChamp.txt.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ListView13.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView14, with textfile14 as the fallback path. Load
    ''' passes QuestionCommerce.txt.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Since a failure here is not checked by Load, a missing file leaves
                        ' ListView14 with no rows.
                        ListView14.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, for ListView15, falling back to textfile15, except that a read error
    ''' is shown in a message box.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            ' Like Fill_TreeView5, a missing path throws here, and the user sees the exception
            ' message before Load closes the form.
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Rows keep file order, so Items(r) in Load is line r + 1 of Nom.txt,
                        ' counting from 1.
                        ListView15.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Result
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView16, with textfile16 as the fallback when the
    ''' path is empty or Nothing. Rows are appended each call, and failures return False without a
    ''' message.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim t As New ArrayList
        Dim Result As Boolean = False
        Dim row As String

        Dim item() As String
        Dim ListItem As ListViewItem

        Try
            row = ""

            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    row = objReader.ReadLine
                    If Not row Is Nothing Then
                        item = row.Split(sSeperator)
                        ListItem = New ListViewItem(item)
                        ' Each added row's text is the first field of its line, and the other
                        ' fields follow as subitems in order.
                        ListView16.Items.Add(ListItem)

                    End If
                Loop While Not row Is Nothing
                objReader.Close()
            End If
            Result = True

        Catch ex As Exception

        End Try

        Return Result
    End Function

End Class
