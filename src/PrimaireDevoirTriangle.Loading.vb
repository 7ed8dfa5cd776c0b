' Fills a set of ListView controls from "|"-delimited text files found under a
' Questionnaire\Devoir folder beneath the chemin path, then puts the form into its starting state.
' Each Fill function opens one file, turns every line into a ListViewItem whose columns are the
' line's fields, and appends it to its own ListView. Each function returns a Boolean, which Load
' ignores. After filling, Load reads rows back out of four of those lists: row 0 of ListView2, row
' 10 of ListView3, row p of ListView10 and row r of ListView15. Those files must therefore be
' loaded first and contain enough lines, or Load throws. The answer and operation controls start
' disabled, and the result pictures, result labels and timer box start hidden.
Imports System.IO
Imports System.Media
Imports WMPLib

Partial Public Class PrimaireDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls declared WithEvents so handler methods can attach to them with Handles clauses;
    ''' each ListViewN below is the target of the matching Fill_TreeViewN.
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
    ''' ListView1 through ListView16 serve as in-memory tables: Load reads rows from ListView2,
    ''' ListView3, ListView10 and ListView15 by index rather than through user selection.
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
    ''' p and r are Integer fields that start at 0; Load uses p as the row index into ListView10 and
    ''' r as the row index into ListView15, so at load time they select the first line of each file
    ''' unless already changed.
    ''' </summary>
    Dim p As Integer
    Dim r As Integer




    ''' <summary>
    ''' The order inside Load matters: every fill call runs before the row lookups at the end,
    ''' because those lookups index into lists that are empty until their files are read.
    ''' </summary>
    Private Sub PrimaireDevoirTriangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each path is chemin followed by a fixed relative path; the Boolean each fill returns is
        ' discarded, so a file that fails to open leaves its ListView empty without any message.
        Me.Fill_TreeView((chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt feeds ListView2, whose first row later becomes the MatiereFait text, so this
        ' file needs at least one line.
        Me.Fill_TreeView2((chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt feeds ListView3; Load later reads index 10, the eleventh line, so a file with
        ' ten lines or fewer makes that lookup throw ArgumentOutOfRangeException out of Load.
        Me.Fill_TreeView3((chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt goes into ListView4; no line in Load reads it back.
        Me.Fill_TreeView4((chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        ' From here through QuestionCommerce.txt, each question file is loaded into one list,
        ' ListView5 to ListView14, in call order.
        Me.Fill_TreeView5((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView6((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView7((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView8((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView9((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        ' QuestionTriangle.txt fills ListView10, the list from which row p is taken into
        ' QuestionTriangle at the end of Load.
        Me.Fill_TreeView10((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView11((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView12((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView13((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView14((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"), "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt fills ListView15, from which row r is taken into Nom.
        Me.Fill_TreeView15((chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"), "|")

        ' Items.Add appends without clearing, so if the box starts empty these three choices get
        ' indices 0, 1 and 2 in this order.
        NiveauFait.Items.Add("Périmètre")
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Côté")

        ' Starting state: result pictures and labels, the timer box and its end label hidden; the
        ' masking text box shown; the operation button, answer button and answer box disabled; the
        ' second answer box hidden.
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

        ' Assigning a DateTime to Text converts it with the current culture's default
        ' date-and-time format; the value is captured once at load and is not refreshed.
        DateDuJour.Text = DateTime.Now

        ' Copies the Login control's text from Identification as it is when this form loads; later
        ' changes there are not reflected here.
        NomUtilisateur.Text = Identification.Login.Text
        ' SubItems(0) of a ListViewItem is the item's own text, which is the first "|" field of
        ' the line; with an empty Matiere.txt, Items(0) throws.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 10 is fixed, so the lesson shown is always the eleventh line of Lecon.txt,
        ' whatever the file holds.
        LessonFait.Text = ListView3.Items(10).SubItems(0).Text
        ' Stores the whole ListViewItem with all its fields, not one string; with p at 0 this is
        ' the first line of QuestionTriangle.txt, and an empty file makes Items(p) throw.
        QuestionTriangle = ListView10.Items(p)

        ' Same pattern as above for the name list: row r of ListView15, which must have at least r
        ' + 1 rows.
        Nom = ListView15.Items(r)

    End Sub

    ''' <summary>
    ''' Reads one text file line by line into ListView1 and returns True only if opening and reading
    ''' finished without an exception. The default path has no drive letter, so it resolves against
    ''' the root of the current drive.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            ' Len gives 0 for both an empty string and Nothing, so either falls back to textfile1;
            ' the non-empty optional default never triggers this.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passes is overwritten, so lines are always split on
            ' "|".
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file throws
            ' FileNotFoundException here and goes to Catch, and the function returns False with
            ' ListView1 untouched.
            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ' In Details view each field shows in its own column, but only as many fields as
                ' the ListView has column headers are displayed; extra subitems are still stored.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of stream; the inner check keeps that final
                ' Nothing from being split, and the Loop Until test then ends the loop. A blank
                ' line is not Nothing, so it still adds an item whose single field is empty.
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Example: the line "a|12|cm" splits into {"a", "12", "cm"}; the new
                        ' item's text is "a", and "12" and "cm" become subitems 1 and 2.
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ' Rows are appended and never cleared, so calling this again on the same
                        ' list adds the file's rows a second time.
                        ListView1.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            ' Reached only after the whole file was read, so True means every line was added; an
            ' exception partway through skips it and returns False, with the rows added so far
            ' left in the list.
            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        ' False comes from the initial value whenever Catch ran, since the handler does not assign
        ' Accepte.
        Return Accepte

    End Function

    ''' <summary>
    ''' Same procedure as Fill_TreeView, targeting ListView2 and falling back to textfile2 on an
    ''' empty path; Load passes Matiere.txt and then reads row 0 from the result.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            ' Because the constructor above throws for a missing file, this check is only reached
            ' for a file that opened successfully.
            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView2.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Loads Lecon.txt, as passed by Load, into ListView3 using the same per-line split; textfile3
    ''' is the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView3.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView4 the same way, falling back to textfile4; each line becomes one row and each
    ''' "|" field one column.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView4.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView5 from the file Load passes, QuestionRectangle.txt, or from textfile5 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView5.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView6 from QuestionCercle.txt as passed by Load, or from textfile6 when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView6.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView7 from QuestionTrapeze.txt as passed by Load, falling back to textfile7.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView7.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView8 from QuestionPave.txt as passed by Load, falling back to textfile8.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView8.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView9 from QuestionLosange.txt as passed by Load, falling back to textfile9.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView9.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView10, the list Load indexes with p, so the order of lines in the file decides
    ''' which question row p selects.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ' Example: with three lines in the file, Items(0) to Items(2) exist, so p
                        ' must stay between 0 and 2 for the lookup in Load to succeed.
                        ListView10.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView11 from QuestionSphere.txt as passed by Load, falling back to textfile11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView11.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView12 from QuestionCylindre.txt as passed by Load, falling back to textfile12.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView12.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView13 from QuestionChamp.txt as passed by Load, falling back to textfile13.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView13.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView14 from QuestionCommerce.txt as passed by Load, falling back to textfile14.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView14.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView15, the list Load indexes with r to set Nom; the file Load passes is Nom.txt.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ' Each line becomes one row in file order, so r = 0 picks the first line
                        ' of Nom.txt.
                        ListView15.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

    ''' <summary>
    ''' Fills ListView16 with the same read-and-split loop, falling back to textfile16 when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFieldValues() As String
        Dim myList As New ArrayList
        Dim myItem As ListViewItem
        Dim myStreamReader As StreamReader
        Dim sLine As String
        Dim Accepte As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            myStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = myStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sFieldValues = sLine.Split(sSeperator)
                        myItem = New ListViewItem(sFieldValues)
                        ListView16.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                myStreamReader.Close()

            End If

            ' As in the other fill functions, True is set only after the last line has been added.
            Accepte = True

        Catch ex As Exception

            ' ERROR
        End Try

        Return Accepte

    End Function

End Class
