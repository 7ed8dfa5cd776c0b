' Builds a homework exercise form on load by reading fifteen pipe-delimited text files, each found
' under a folder built from chemin, into fifteen ListViews, one file per list. Every
' Fill_TreeViewN function runs the same routine for its own list and text file fallback: open the
' file, split each line on "|", and append one row per line. The lists then act as in-memory
' tables, and Load reads fixed cells from them straight away: row 0 of ListView2, row 8 of
' ListView3, row i of ListView5 and row r of ListView15. The fills must therefore run before those
' reads. After Load, the answer controls start disabled and the success and failure indicators
' start hidden.
Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Path
Partial Public Class PrimaireDevoirRectangle
    Inherits System.Windows.Forms.Form

    Private Longueur As Integer
    ''' <summary>
    ''' Row index into ListView5. It is never assigned before Load reads it, so it keeps its default
    ''' of zero and Load picks the first question row.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Row index into ListView15. It is also still zero at Load, so Nom is taken from the first
    ''' line of Nom.txt.
    ''' </summary>
    Private r As Integer

    ''' <summary>
    ''' Controls are declared WithEvents so handler methods can attach to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Load fills this combo with three choices, in the order perimeter, surface, length, which
    ''' gives them indexes 0, 1 and 2.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Chrono and TempsFini both start hidden, set so by Load.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    ''' <summary>
    ''' Of the controls Load touches, this is the only one it makes visible.
    ''' </summary>
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView16 is the only list whose fill function Load does not call, so it has no rows once
    ''' Load finishes.
    ''' </summary>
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
    ''' Sets the window title to the assembly name, then fills ListView1 to ListView15 from their
    ''' files in numeric order. The title is assigned the same value before each fill. The Boolean
    ''' results of the fills are never checked, so a file that fails to load simply leaves its list
    ''' empty. For ListView2, ListView3, ListView5 or ListView15, an empty list makes the row
    ''' lookups at the end of this method throw.
    ''' </summary>
    Private Sub PrimaireDevoirRectangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview1
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview2
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview3
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview4
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview5
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview6
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview7
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview8
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview9
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview10
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview11
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview12
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt")

        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview13
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview14
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        'Titre de la fenetre
        Me.Text = My.Application.Info.AssemblyName
        'Lien le fichier .txt a la listview15
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        ' The second entry keeps its trailing space, so any code that compares the selected text
        ' must include that space to match.
        NiveauFait.Items.Add("Périmètre")
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Longueur")

        ' Success and failure images and texts start hidden, so nothing about a result shows
        ' before an answer is given.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' Both buttons and the answer box start disabled, which prevents an answer or operation
        ' before setup is done.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        ' The second answer box starts hidden instead of disabled, so it takes no space in the
        ' visible layout.
        Reponse2.Visible = False

        ' Assigning a Date to Text converts it to a string in the current culture's date and time
        ' format.
        DateDuJour.Text = Date.Now
        ' Copies the text shown in the Login control of the Identification form, so that form must
        ' exist with its value set before this runs.
        NomUtilisateur.Text = Identification.Login.Text
        ' Needs Matiere.txt to have at least one line; SubItems(0) is the row's own text, meaning
        ' the field before the first pipe.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 8 is the ninth row, so Lecon.txt must have at least nine lines, or this throws an
        ' out-of-range exception that Load does not catch.
        LessonFait.Text = ListView3.Items(8).SubItems(0).Text
        ' Takes the whole ListViewItem, not just its text, so later code can read every
        ' pipe-separated field of that question line through SubItems.
        QuestionRectangle = ListView5.Items(i)
        ' With r at zero this takes the first row of ListView15, so Nom.txt must not be empty.
        Nom = ListView15.Items(r)

    End Sub

#Region "Tree"
    'PROCEDURE POUR REMPLIR LA LISTVIEW1
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads sPath line by line into ListView1, one row per line and one column per
        ' pipe-separated field, and returns True when the file opened and was read through. Load
        ' passes GestionDevoirPrimaire.txt.
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' An empty path makes it fall back to textfile1, and Len also reports Nothing as zero.
            ' The Optional default is not empty, so the fallback only applies when a caller passes
            ' an empty string or Nothing.
            If (Len(sPath) = 0) Then sPath = textfile1
            ' The separator argument is overwritten here, so every line is split on the pipe
            ' whatever the caller passes.
            sSeperator = "|"
            ' Opening the reader throws when the file does not exist, which jumps to the Catch
            ' with bRtn still False. The File.Exists branch below is therefore reached only for a
            ' file that has already opened.
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        ' Split turns a line such as "Rectangle|5|3" into three strings. The
                        ' ListViewItem makes the first one the row text and the other two its
                        ' SubItems, shown as further columns.
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        Call ListView1.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        ' Returns False for any exception, such as a missing file or a read error, because the
        ' Catch discards it without reporting anything.
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW2
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile2 only when the given path is empty; Load always passes
            ' Matiere.txt.
            If (Len(sPath) = 0) Then sPath = textfile2
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ' Details view is what shows SubItems as columns. GridLines draws cell borders,
                ' and FullRowSelect makes a click select the whole row instead of only the first
                ' cell.
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing only at end of file. A blank line comes back as an
                    ' empty string and still adds a row, one with empty text.
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Load reads row 0 of this list into MatiereFait, so the first line of
                        ' Matiere.txt is the subject shown to the user.
                        Call ListView2.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn
    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW3
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile3 on an empty path; Load passes Lecon.txt.
            If (Len(sPath) = 0) Then sPath = textfile3
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Rows keep their file order, so row 8 read by Load is the ninth line of
                        ' Lecon.txt, blank lines included.
                        Call ListView3.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                ' Close is reached only after the loop has met end of file.
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW4
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile4 on an empty path; Load passes OptionResultat.txt.
            If (Len(sPath) = 0) Then sPath = textfile4
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Rows are appended and the list is never cleared, so a second call with
                        ' the same file would show every line twice.
                        Call ListView4.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            ' bRtn is set only after the whole file has been read, so True means every line became
            ' a row.
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW5
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile5 on an empty path; Load passes QuestionRectangle.txt.
            If (Len(sPath) = 0) Then sPath = textfile5
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Load takes row i of this list as the current rectangle question. The row
                        ' text is the first field of the line, and the remaining fields are
                        ' reached through SubItems(1) onward.
                        Call ListView5.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function


    'PROCEDURE POUR REMPLIR LA LISTVIEW6
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile6 on an empty path; Load passes QuestionCercle.txt.
            If (Len(sPath) = 0) Then sPath = textfile6
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        ' A line with no pipe splits into a one-element array, giving a row with
                        ' text but no further columns.
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        Call ListView6.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW7
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile7 on an empty path; Load passes QuestionTrapeze.txt.
            If (Len(sPath) = 0) Then sPath = textfile7
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Each row's column count follows its own line. Lines with different
                        ' numbers of fields give rows with different numbers of SubItems, and the
                        ' view does not pad them.
                        Call ListView7.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            ' A failure partway through leaves the rows already added in ListView7 and returns
            ' False.
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW8
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile8 on an empty path; Load passes QuestionPave.txt.
            If (Len(sPath) = 0) Then sPath = textfile8
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        ' Split keeps empty fields, so "a||b" gives three entries with an empty
                        ' middle one. Each value therefore stays at the column matching its
                        ' position in the line.
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        Call ListView8.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW9
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile9 on an empty path; Load passes QuestionLosange.txt.
            If (Len(sPath) = 0) Then sPath = textfile9
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Lines are added in file order, so row n of ListView9 is line n+1 of
                        ' QuestionLosange.txt.
                        Call ListView9.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW10
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile10 on an empty path; Load passes QuestionTriangle.txt.
            If (Len(sPath) = 0) Then sPath = textfile10
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        ' The one-character separator string is converted to its Char for Split.
                        ' Only that single character acts as a delimiter, so "|" inside a field
                        ' cannot be escaped.
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        Call ListView10.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW11
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile11 on an empty path; Load passes QuestionSphere.txt.
            If (Len(sPath) = 0) Then sPath = textfile11
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' The line is split as read, so spaces around a pipe stay part of the
                        ' neighbouring fields; "5 | 3" gives "5 " and " 3".
                        Call ListView11.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW12
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile12 on an empty path; Load passes QuestionCylindre.txt.
            If (Len(sPath) = 0) Then sPath = textfile12
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Text is read with the StreamReader's default encoding detection, so
                        ' accented characters show correctly only if the file's encoding is one it
                        ' recognises.
                        Call ListView12.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW13
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile13 on an empty path; Load passes QuestionChamp.txt.
            If (Len(sPath) = 0) Then sPath = textfile13
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Only ListView13 is changed here, so this function can be called on its
                        ' own without touching the other lists.
                        Call ListView13.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW14
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile14 on an empty path; Load passes QuestionCommerce.txt.
            If (Len(sPath) = 0) Then sPath = textfile14
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' An empty QuestionCommerce.txt still returns True and leaves ListView14
                        ' with no rows.
                        Call ListView14.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW15
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' Falls back to textfile15 on an empty path; Load passes Nom.txt.
            If (Len(sPath) = 0) Then sPath = textfile15
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        ' Load reads row r of this list into Nom, so Nom.txt needs more than r
                        ' lines.
                        Call ListView15.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function

    'PROCEDURE POUR REMPLIR LA LISTVIEW16
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same routine as the other fill functions, aimed at ListView16, but Load does not call
        ' it.
        Dim aryList As New ArrayList
        Dim bRtn As Boolean = False
        Try
            Dim Itm As ListViewItem
            Dim Sr As StreamReader
            Dim sLine As String = ""
            ' An empty path falls back to textfile16; otherwise the Optional default
            ' DevoirMaternelle path applies unless a caller passes one.
            If (Len(sPath) = 0) Then sPath = textfile16
            sSeperator = "|"
            Sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = Sr.ReadLine
                    If (Not sLine Is Nothing) Then
                        Dim saryTmp() As String
                        saryTmp = sLine.Split(New Char() {sSeperator})
                        Itm = New ListViewItem(saryTmp)
                        Call ListView16.Items.Add(Itm)
                    End If
                Loop Until (sLine Is Nothing)
                Sr.Close()

            End If
            ' As in every fill function, True requires the reader to open and the loop to reach
            ' end of file without an exception.
            bRtn = True


        Catch ex As Exception
        End Try
        Return bRtn

    End Function
#End Region


End Class
