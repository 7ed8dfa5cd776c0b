' Builds the form's start state when it loads. The handler calls fifteen loaders, and each one
' reads one pipe-separated text file under the folder in chemin and appends one ListViewItem per
' line to its own ListView. The handler then adds the level choices, hides or disables the result,
' timer and answer controls, and copies the date and the login into DateDuJour and NomUtilisateur.
' The loaders share only the form and do not depend on each other. Their order matters only
' because the end of the handler reads the first row of ListView2 and the ninth row of ListView3,
' so both must be filled first. A loader returns True once its file opened and no exception was
' raised; the handler keeps only the ListView2 result.
Imports System.IO

Partial Public Class C1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that methods with a Handles clause can bind to them; neither field is
    ''' assigned or read anywhere in this class part.
    ''' </summary>
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Every path is chemin followed by a fixed relative part, so the files are found only if
    ''' chemin holds the folder containing SYVEBEX when Load runs. If chemin is empty, each path
    ''' starts with a backslash and resolves against the root of the current drive.
    ''' </summary>
    Private Sub C1DevoirCalculLitte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is set to the assembly name before each loader call; none of the loaders
        ' change Me.Text, so the value is the same after every call.
        Me.Text = My.Application.Info.AssemblyName

        ' Each loader catches its own errors and returns False, so a missing or unreadable file
        ' leaves that list empty and loading goes on; the loaders of ListView2 to ListView4, the
        ' lists this form reads, also show the error. ListView2 is read further down only when
        ' its loader succeeded. ListView3 is indexed further down, and an empty one throws out of
        ' this handler.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' MatiereC1.txt goes into ListView2, and the field before the first pipe on its first line
        ' becomes MatiereFait's text further down.
        Dim matiereLue As Boolean = Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' LeconC1.txt goes into ListView3; further down, LessonFait takes its ninth line.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt goes into ListView4; a failure here shows a message, but nothing in
        ' this handler reads the list back.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Fill_TreeView5 through Fill_TreeView15 each fill the ListView with their own number and
        ' show nothing on failure, so a missing question or name file just leaves its list empty.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")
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
        ' Three fixed level entries, added in this order, so their indexes in NiveauFait are 0, 1
        ' and 2.
        NiveauFait.Items.Add("Addition et soustraction")
        NiveauFait.Items.Add("Calculer une valeur numérique")
        NiveauFait.Items.Add("Multiplication")


        ' Start state before any exercise: result images and texts, the timer and its end notice
        ' are hidden, masquer is shown, and the operation button, answer button and Reponse box
        ' are disabled.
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
        ' Reponse2 is hidden outright rather than disabled like Reponse.
        Reponse2.Visible = False


        ' The Date is converted by Visual Basic's implicit Date-to-String conversion, which
        ' follows the current culture and includes the time of day.
        DateDuJour.Text = Date.Now
        ' The login is copied once at load time from the Login control on Identification; later
        ' edits there do not reach this label.
        NomUtilisateur.Text = Identification.Login.Text

        ' A successful load of an empty MatiereC1.txt still returns True, so Items(0) would throw
        ' here just as it would with no rows at all.
        If matiereLue Then
            MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        End If
        ' Items(8) is the ninth line of LeconC1.txt, and SubItems(0) of a ListViewItem is its own
        ' text, the field before the first pipe. A file with fewer than nine lines, blank lines
        ' included, makes this throw ArgumentOutOfRangeException out of Load.
        LessonFait.Text = ListView3.Items(8).SubItems(0).Text
    End Sub

    '                  TREE VIEW

    '#####################################TREE VIEW 1######################################
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads the file at sPath into ListView1, one row per line in file order. It returns True
        ' when the file opened and no exception occurred; any exception is swallowed without a
        ' message and gives False. The optional default path has no chemin prefix, so it resolves
        ' against the current drive root; the load handler always passes a full path instead.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            ' An empty sPath falls back to the textfile1 field; a Nothing sPath also has Len 0 and
            ' takes the same branch.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every line is split on the pipe whatever
            ' the caller passes.
            sSeperator = "|"

            ' The reader is opened before the existence test, so a missing file makes this
            ' constructor throw FileNotFoundException. The Catch then returns False and the list
            ' setup below is skipped.
            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ' In Details view each field after the first shows as a subitem column, as far as
                ' the ListView has columns for them.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop; a file with no lines leaves ListView1 unchanged and still returns
                    ' True.
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        ' Split keeps empty fields: "a|b||c" gives a, b, an empty string and c.
                        ' The first becomes the item text and the rest its subitems, so
                        ' SubItems(0) is "a". A blank line still adds one row with empty text.
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ' Rows are appended and never cleared, so calling the loader twice on the
                        ' same form adds the file's rows a second time.
                        ListView1.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            ' Set only after the whole read finished without an exception; an exception in the
            ' middle of the loop leaves the rows added so far in ListView1 but returns False.
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function
    '#####################################TREE VIEW 2######################################
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same reading steps as Fill_TreeView, for ListView2 with textfile2 as the fallback. The
        ' difference is that a failure also shows the exception text in a message box titled with
        ' the assembly name before returning False.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ' sent toute les info de la questionne dans ListView2 POUR affichage dans le listview2

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView2.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception
            ' Called from Load, the box appears before the form is first shown, and loading
            ' resumes once it is closed.
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName)
        End Try
        Return bRet
    End Function
    '#############################################TREEVIEW 3 ##################################################

    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Same as Fill_TreeView2, including the message box, but for ListView3 with textfile3 as
        ' the fallback; the load handler needs at least nine rows here.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            ' A missing LeconC1.txt throws here, so the message box shows the
            ' FileNotFoundException text, and Load then fails at the ninth-row read.
            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView3.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName)
        End Try
        Return bRet
    End Function
    '#############################################TREEVIEW 4##################################################
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same as Fill_TreeView2 for ListView4, with textfile4 as the fallback and the same
        ' message box on failure.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            ' A locked or unreadable file also throws from this constructor and is reported the
            ' same way as a missing one.
            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView4.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName)
        End Try
        Return bRet
    End Function

    '############################################### TREEVIEW 5###############################################
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Silent variant like Fill_TreeView: fills ListView5, falls back to textfile5, and turns
        ' any exception into False without a message.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView5.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function
    '#############################################################TREEVIEW 6  ##################################################
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Fills ListView6 the same silent way, using textfile6 when sPath is empty.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView6.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function
    '########################################################TREE VIEW 7#########################################
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fills ListView7 the same silent way, using textfile7 when sPath is empty.
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView7.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView8 the same silent way, using textfile8 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView8.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function


    ''' <summary>
    ''' Fills ListView9 the same silent way, using textfile9 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView9.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView10 the same silent way, using textfile10 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView10.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView11 the same silent way, using textfile11 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView11.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function


    ''' <summary>
    ''' Fills ListView12 the same silent way, using textfile12 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView12.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView13 the same silent way, using textfile13 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView13.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView14 the same silent way, using textfile14 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView14.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Fills ListView15 the same silent way, using textfile15 when sPath is empty; in the load
    ''' handler it receives Nom.txt.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView15.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same silent pattern for ListView16, with textfile16 as the fallback for an empty sPath; like
    ''' the others, it only appends rows and returns False on any exception.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInfo() As String
        Dim ArrInfo As New ArrayList
        Dim bRet As Boolean = False
        Dim Item1 As ListViewItem

        Try
            Dim rd As StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"

            rd = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = rd.ReadLine()
                    If sLine IsNot Nothing Then
                        sInfo = sLine.Split(sSeperator)
                        Item1 = New ListViewItem(sInfo)
                        ListView16.Items.Add(Item1)
                    End If
                Loop Until sLine Is Nothing
                rd.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function
End Class
