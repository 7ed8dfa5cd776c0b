' Loads list views from pipe-separated text files and sets the starting state of this form when it
' opens. The Load handler calls Fill_TreeView through Fill_TreeView15 in turn, each with a path
' under chemin. Each of these functions reads its file line by line, splits every line on '|' and
' appends one ListViewItem per line to its own numbered list view. After the reads, Load seeds the
' level combo box, hides or disables the result and answer controls, and copies chosen rows out of
' ListView2, ListView3, ListView10 and ListView15, so those files must already be loaded and hold
' enough lines. File errors are swallowed inside each Fill function and show only as a False
' return, which Load does not check.
Imports System
Imports System.IO
Imports System.Media
Imports AxAcroPDFLib
Imports AxWMPLib
Partial Public Class PrimaryDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls used by the load handler; ListViewN is written only by Fill_TreeViewN here, so each
    ''' number pairs one list view with one source file.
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
    ''' Row indexes Load uses to pick one item from ListView10 and one from ListView15; as Integer
    ''' fields they are 0 unless set before Load runs, which selects the first line of each file.
    ''' </summary>
    Dim p, r As Integer

    ''' <summary>
    ''' Runs when the form loads. The order matters because the last four statements index into list
    ''' views that the Fill calls have just populated. An index at or beyond a list's row count
    ''' throws there, outside any Try, so the statements after it do not run.
    ''' </summary>
    Private Sub PrimaryDevoirTriangle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the window title to the assembly name; the same assignment repeated between the
        ' Fill calls leaves it unchanged.
        Me.Text = My.Application.Info.AssemblyName

        ' Each path is chemin joined with a fixed subfolder. A missing or unreadable file makes
        ' the Fill call return False and add no rows, and Load goes on to the next call because
        ' every return value is ignored.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionTriangle.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        ' The three options are appended, not set, so each run of Load adds them again to whatever
        ' the combo box already holds.
        Me.NiveauFait.Items.Add("Perimeter")
        Me.NiveauFait.Items.Add("Surface")
        Me.NiveauFait.Items.Add("Side")

        ' Start state: both result pictures and labels, the timer box and the time-up label are
        ' hidden, masquer is shown, and the two buttons and the answer box are disabled; nothing
        ' in this handler turns them back on.
        Me.ImageRater.Visible = False
        Me.ImageTrouver.Visible = False
        Me.TexteRater.Visible = False
        Me.TexteTrouver.Visible = False
        Me.Chrono.Visible = FALSE
        Me.TempsFini.Visible = FALSE
        Me.masquer.Visible = TRUE
        Me.BtnOperation.Enabled = FALSE
        Me.BtnReponse.Enabled = FALSE
        Me.Reponse.Enabled = FALSE
        Me.Reponse2.Visible = FALSE
        ' CStr formats the current date and time with the current culture, so the text shown
        ' depends on the machine's regional settings.
        Me.DateDuJour.Text = CStr(Date.Now)
        ' Copies the text of the Login control on Identification once, at load time; later changes
        ' there do not show up here.
        Me.NomUtilisateur.Text = Identification.Login.Text
        ' Needs at least one line in Matiere.txt; with an empty or missing file ListView2 has no
        ' rows, and Items(0) throws ArgumentOutOfRangeException.
        Me.MatiereFait.Text = Me.ListView2.Items(0).SubItems(0).Text
        ' Index 10 is the eleventh row, so Lecon.txt must have at least eleven lines. SubItems(0)
        ' is the text before the first '|', e.g. a line "A|B" gives "A".
        Me.LessonFait.Text = Me.ListView3.Items(10).SubItems(0).Text
        ' With p at 0 this is the item built from the first line of PrimaryQuestionTriangle.txt; p
        ' must stay below ListView10's row count or the indexer throws.
        Me.PrimaryQuestionTriangle = Me.ListView10.Items(p)
        ' Same pattern for Nom.txt: row r of ListView15 must exist, so with r at 0 the file needs
        ' at least one line.
        Me.Nom = Me.ListView15.Items(r)
    End Sub
    ''' <summary>
    ''' Reads a text file into ListView1, one row per line with columns split on '|', and returns
    ''' True when the whole file was read. Any exception, such as a missing file, is caught and
    ''' discarded, so the result is False and ListView1 keeps only rows added before the failure.
    ''' Load passes GestionDevoirPrimaire.txt; the optional defaults apply only when a caller omits
    ''' the arguments.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            ' Len of Nothing and of "" is 0, and Nothing compared as an Integer is also 0. Only a
            ' null or empty path is therefore replaced with textfile1; the non-empty default path
            ' never triggers it.
            If Len(sPath) = Nothing Then
                sPath = Me.textfile1
            End If
            ' The separator argument is overwritten, so every call splits on '|' whatever the
            ' caller passed.
            sSeperator = "|"
            ' The reader opens before the existence check, so a missing file throws
            ' FileNotFoundException here and jumps to the Catch; the check below runs only once
            ' the file has opened.
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection is applied on each
                ' successful open, before any rows are added.
                Me.ListView1.View = System.Windows.Forms.View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file. The null test inside skips that final
                ' value so only real lines become rows, and an empty file adds none.
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        ' Split keeps empty fields: "A|12|" gives three parts, "A", "12" and "". A
                        ' blank line yields one empty part and still adds a row.
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        ' The String() constructor uses parts(0) as the item text and the
                        ' remaining entries as subitems, so SubItems(0) always equals the first
                        ' field.
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        ' Rows are appended without clearing, so calling this twice lists every
                        ' line of the file twice.
                        Me.ListView1.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                ' Closing releases the file handle after the last line has been read.
                SR.Close()
            End If
            ' Reached only when opening and reading finished without an exception.
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Same read-and-split routine for ListView2, falling back to textfile2 on an empty path. Load
    ''' passes Matiere.txt and then takes the first column of row 0 as the subject text, so this
    ''' file needs at least one line for Load to finish.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile2
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView2.View = System.Windows.Forms.View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        ' CChar keeps only the first character of the separator string, which here
                        ' is always '|'.
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView2.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView3 from Lecon.txt, or from textfile3 for an empty path. Load reads row index 10
    ''' right after, so eleven or more lines are needed; with ten lines, for example, Items(10)
    ''' throws.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile3
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView3.View = System.Windows.Forms.View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView3.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView4 from OptionResultat.txt, or from textfile4 when the path is empty; Load
    ''' reads no row from it, so an empty or missing file only leaves this list without rows.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile4
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView4.View = System.Windows.Forms.View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView4.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView5 with the lines of QuestionRectangle.txt, or of textfile5 if the path is
    ''' empty.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile5
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView5.View = System.Windows.Forms.View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    ' "newL Is Nothing = False" is evaluated as (newL Is Nothing) = False, so the
                    ' body runs only for a line that was actually read.
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView5.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView6 from QuestionCercle.txt, with textfile6 as the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile6
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView6.View = System.Windows.Forms.View.Details
                Me.ListView6.GridLines = True
                Me.ListView6.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView6.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView7 from QuestionTrapeze.txt, with textfile7 as the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile7
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView7.View = System.Windows.Forms.View.Details
                Me.ListView7.GridLines = True
                Me.ListView7.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView7.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView8 from QuestionPave.txt, with textfile8 as the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile8
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView8.View = System.Windows.Forms.View.Details
                Me.ListView8.GridLines = True
                Me.ListView8.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView8.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView9 from QuestionLosange.txt, with textfile9 as the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile9
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView9.View = System.Windows.Forms.View.Details
                Me.ListView9.GridLines = True
                Me.ListView9.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView9.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView10 from PrimaryQuestionTriangle.txt, or from textfile10 for an empty path.
    ''' Load then stores row p, so the file must have more than p lines; with p at 0, one line is
    ''' enough.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile10
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView10.View = System.Windows.Forms.View.Details
                Me.ListView10.GridLines = True
                Me.ListView10.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView10.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView11 from QuestionSphere.txt, with textfile11 as the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile11
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView11.View = System.Windows.Forms.View.Details
                Me.ListView11.GridLines = True
                Me.ListView11.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView11.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView12 from QuestionCylindre.txt, with textfile12 as the fallback for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile12
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView12.View = System.Windows.Forms.View.Details
                Me.ListView12.GridLines = True
                Me.ListView12.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView12.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView13 from QuestionChamp.txt, with textfile13 as the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile13
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView13.View = System.Windows.Forms.View.Details
                Me.ListView13.GridLines = True
                Me.ListView13.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView13.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView14 from QuestionCommerce.txt, with textfile14 as the fallback for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile14
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView14.View = System.Windows.Forms.View.Details
                Me.ListView14.GridLines = True
                Me.ListView14.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView14.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView15 from Nom.txt, or from textfile15 for an empty path. This is the last Fill
    ''' call in Load, which then reads row r, so the file needs more than r lines.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile15
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView15.View = System.Windows.Forms.View.Details
                Me.ListView15.GridLines = True
                Me.ListView15.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView15.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Fills ListView16 the same way, falling back to textfile16 for an empty path. Load does not
    ''' call it; a call with no arguments reads the default path given here.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim returnValue As Boolean = False
        Dim convArr As New ArrayList()
        Try
            Dim SR As System.IO.StreamReader
            Dim newL As String = ""
            If Len(sPath) = Nothing Then
                sPath = Me.textfile16
            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView16.View = System.Windows.Forms.View.Details
                Me.ListView16.GridLines = True
                Me.ListView16.FullRowSelect = True
                Do
                    newL = SR.ReadLine
                    If newL Is Nothing = False Then
                        Dim parts As String() = newL.Split(New Char() {CChar(sSeperator)})
                        Dim TreeItem As New System.Windows.Forms.ListViewItem(parts)
                        Me.ListView16.Items.Add(TreeItem)
                    End If
                Loop Until newL Is Nothing
                SR.Close()
            End If
            returnValue = True

        Catch myExcep As Exception
        End Try
        Return returnValue
    End Function
End Class
