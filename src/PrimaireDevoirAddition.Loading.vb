' Fills a set of ListViews from pipe-delimited text files when the form loads, then sets the
' controls to their starting state. The Load handler builds each file path from chemin and the
' Questionnaire\Devoir folder, and hands it to one Fill_TreeView function per list. Each of these
' functions turns every line of its file into one row, with the first field as the item text and
' the rest as subitems, and returns a Boolean that Load ignores. After the loaders run, Load
' copies the first subject and lesson rows into controls and picks the current question rows by
' index fields held elsewhere in the class. Because of this, every list must already be filled
' before those last lines run.
Imports System
Imports System.IO.StreamReader
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Media.SoundPlayer
Imports System.Drawing.Graphics
Imports System.Math
Imports System.Type
Imports System.Array

Partial Public Class PrimaireDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields for ListView21 to ListView23 and their column headers. WithEvents lets
    ''' Handles clauses elsewhere in the class bind to their events.
    ''' </summary>
    Friend WithEvents ColumnHeader260 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView21 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader261 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader262 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader263 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader264 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader265 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader266 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader267 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader268 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader269 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader270 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader271 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader272 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader273 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView22 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader274 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader275 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader276 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader277 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader278 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader279 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader280 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader281 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader282 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader283 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader284 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader285 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader286 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView23 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader287 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader288 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader289 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader290 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader291 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader292 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader293 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader294 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader295 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader296 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader297 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader298 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader299 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Runs in a fixed order: first every list is filled, then the controls are reset, and only
    ''' then are rows read out of the filled lists. Moving the row reads above the loaders would
    ''' index empty lists and throw.
    ''' </summary>
    Private Sub PrimaireDevoirAddition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is set to the assembly name before each loader call, so it holds that name
        ' while each file is read.
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean each loader returns is discarded. A file that fails to load leaves its list
        ' short or empty without stopping Load.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        ' The three level choices are appended to NiveauFait without clearing it first, so the
        ' list holds exactly these three items only while Load runs once per form instance.
        NiveauFait.Items.Add("1")
        NiveauFait.Items.Add("2")
        NiveauFait.Items.Add("3")
        ' Starting state: the feedback images and texts, the timer display and TempsFini are
        ' hidden, masquer is shown, and the operation and answer controls cannot be used until
        ' code elsewhere enables them.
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

        ' Date.Now is turned into text by implicit conversion, so the shown date and time follow
        ' the current culture's format.
        DateDuJour.Text = Date.Now
        ' Reads the Login text from the default Identification instance that My.Forms keeps, so it
        ' shows whatever was typed there in this session.
        NomUtilisateur.Text = My.Forms.Identification.Login.Text

        ' Matiere.txt and Lecon.txt must each hold at least one line. A read error leaves the
        ' list empty (Fill_TreeView2 shows it, Fill_TreeView3 swallows it), and Items(0) throws
        ' here.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(0).Text
        ' Each question row is taken at the index held in its own field (i, y, z, k, x, p, m, n,
        ' u). Each index must be below its list's row count when the form loads, or Items throws
        ' ArgumentOutOfRangeException and the rest of Load does not run.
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

    ''' <summary>
    ''' Appends one ListView1 row per line of the file and never clears the list first. It returns
    ''' True only if the whole file was read without an exception. Errors are swallowed silently,
    ''' and rows added before a failure stay in the list. Load always passes a path, so the default
    ''' path, which is rooted at the current drive, is not used here.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Populate ListView with contents of a delimited Textfile
        Dim arrText() As String
        Dim arrLst As New ArrayList
        Dim blnRet As Boolean = False
        Try
            Dim sr As System.IO.StreamReader
            Dim sTmp As String, lvi As ListViewItem
            sTmp = ""
            ' Len returns 0 for both Nothing and an empty string, so either one falls back to the
            ' textfile1 field.
            If Len(sPath) = 0 Then
                sPath = Me.textfile1
            End If
            ' The separator argument is overwritten here, so every caller gets "|" whatever value
            ' it passes.
            sSeperator = "|"
            ' The reader is opened before the existence test. A missing file throws here, control
            ' jumps to Catch, and the function returns False without touching ListView1.
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Flat file to ListView; File is delimited by Seperator string.
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                ' ReadLine returns Nothing only at end of file, which ends the loop. An empty line
                ' comes back as "", splits into one empty field, and still adds a blank row.
                Do
                    sTmp = sr.ReadLine()
                    If IsNothing(sTmp) = False Then
                        ' For the line "12|3|5", the item text is "12" and SubItems holds "12",
                        ' "3" and "5", so SubItems(0) is the same as the item text. A line with no
                        ' "|" gives a row with no extra subitems.
                        arrText = sTmp.Split(sSeperator)
                        lvi = New ListViewItem(arrText)
                        Me.ListView1.Items.Add(lvi)
                    End If
                Loop While IsNothing(sTmp) = False
                sr.Close()
            End If
            ' Reached only when no exception was raised, including the case where the file exists
            ' but is empty, which adds no rows.
            blnRet = True
        Catch ex As Exception

        End Try
        ' False means an exception happened somewhere between opening the file and closing it.
        Return blnRet
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView2 and falls back to textfile2. Load takes row 0 of
    ''' this list as the subject. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Populate ListView with contents of a delimited Textfile
        Dim arrText() As String
        Dim arrLst As New ArrayList
        Dim blnRet As Boolean = False
        Try
            Dim sr As System.IO.StreamReader
            Dim sTmp As String, lvi As ListViewItem
            sTmp = ""
            If Len(sPath) = 0 Then
                sPath = Me.textfile2
            End If
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Flat file to ListView; File is delimited by Seperator string.
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If IsNothing(sTmp) = False Then
                        arrText = sTmp.Split(sSeperator)
                        lvi = New ListViewItem(arrText)
                        Me.ListView2.Items.Add(lvi)
                    End If
                Loop While IsNothing(sTmp) = False
                sr.Close()
            End If
            blnRet = True
        Catch ex As Exception
            ' MsgBox is modal, so Load waits here until the user dismisses it, then carries on
            ' with the list as it stands.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' Same pattern as Fill_TreeView, filling ListView3 and falling back to textfile3 when the path
    ''' is empty. Errors are swallowed silently. Load copies the first field of row 0 of this list
    ''' into LessonFait, so the file's first line is the lesson shown.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Populate ListView with contents of a delimited Textfile
        Dim arrText() As String
        Dim arrLst As New ArrayList
        Dim blnRet As Boolean = False
        Try
            Dim sr As System.IO.StreamReader
            Dim sTmp As String, lvi As ListViewItem
            sTmp = ""
            If Len(sPath) = 0 Then
                sPath = Me.textfile3
            End If
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Flat file to ListView; File is delimited by Seperator string.
                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If IsNothing(sTmp) = False Then
                        arrText = sTmp.Split(sSeperator)
                        lvi = New ListViewItem(arrText)
                        Me.ListView3.Items.Add(lvi)
                    End If
                Loop While IsNothing(sTmp) = False
                sr.Close()
            End If
            blnRet = True
        Catch ex As Exception

        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' Same pattern as Fill_TreeView, filling ListView4 and falling back to textfile4. Errors are
    ''' swallowed silently. Load fills this list but reads no row from it.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Populate ListView with contents of a delimited Textfile
        Dim arrText() As String
        Dim arrLst As New ArrayList
        Dim blnRet As Boolean = False
        Try
            Dim sr As System.IO.StreamReader
            Dim sTmp As String, lvi As ListViewItem
            sTmp = ""
            If Len(sPath) = 0 Then
                sPath = Me.textfile4
            End If
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Flat file to ListView; File is delimited by Seperator string.
                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If IsNothing(sTmp) = False Then
                        arrText = sTmp.Split(sSeperator)
                        lvi = New ListViewItem(arrText)
                        Me.ListView4.Items.Add(lvi)
                    End If
                Loop While IsNothing(sTmp) = False
                sr.Close()
            End If
            blnRet = True
        Catch ex As Exception

        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView5 and falls back to textfile5. Load reads one row
    ''' of this list as the current addition question. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Populate ListView with contents of a delimited Textfile
        Dim arrText() As String
        Dim arrLst As New ArrayList
        Dim blnRet As Boolean = False
        Try
            Dim sr As System.IO.StreamReader
            Dim sTmp As String, lvi As ListViewItem
            sTmp = ""
            If Len(sPath) = 0 Then
                sPath = Me.textfile5
            End If
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Flat file to ListView; File is delimited by Seperator string.
                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If IsNothing(sTmp) = False Then
                        arrText = sTmp.Split(sSeperator)
                        lvi = New ListViewItem(arrText)
                        ' Rows keep the file's line order, so the index field i used by Load picks
                        ' the question on line i + 1 of the file.
                        Me.ListView5.Items.Add(lvi)
                    End If
                Loop While IsNothing(sTmp) = False
                sr.Close()
            End If
            blnRet = True
        Catch ex As Exception
            ' After the message is dismissed, Load still reads ListView5.Items(i), which throws if
            ' the failure left fewer than i + 1 rows.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return blnRet
    End Function

    ''' <summary>
    ''' Same pattern as Fill_TreeView, filling ListView6 and falling back to textfile6. Errors are
    ''' swallowed silently. Load takes the row at index y of this list as QuestionAdditionN3, so the
    ''' file needs more than y lines.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Populate ListView with contents of a delimited Textfile
        Dim arrText() As String
        Dim arrLst As New ArrayList
        Dim blnRet As Boolean = False
        Try
            Dim sr As System.IO.StreamReader
            Dim sTmp As String, lvi As ListViewItem
            sTmp = ""
            If Len(sPath) = 0 Then
                sPath = Me.textfile6
            End If
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Flat file to ListView; File is delimited by Seperator string.
                Me.ListView6.View = View.Details
                Me.ListView6.GridLines = True
                Me.ListView6.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If IsNothing(sTmp) = False Then
                        arrText = sTmp.Split(sSeperator)
                        lvi = New ListViewItem(arrText)
                        ' Each row added here keeps the file's line order, so row y is line y + 1
                        ' of the file.
                        Me.ListView6.Items.Add(lvi)
                    End If
                Loop While IsNothing(sTmp) = False
                sr.Close()
            End If
            blnRet = True
        Catch ex As Exception

        End Try
        Return blnRet
    End Function

End Class
