' Sets up a circle exercise form: on load it fills fifteen of its sixteen list views from
' pipe-separated text files under chemin\SYVEBEX\Questionnaire\Devoir, one Fill_TreeView function
' per list view. It then takes fixed rows from those lists for the subject, the lesson, the
' current circle question and the name. It also offers three levels (diameter, circumference,
' surface) and opens with the answer controls locked. All Fill_TreeView calls must finish before
' the final reads in the Load handler, because those reads index rows the calls just added. Each
' Fill function turns one line into one row, and each '|'-separated field into one column.
Partial Public Class C1DevoirCercle
    Inherits System.Windows.Forms.Form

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
    ''' Row index into ListView6 that the Load handler copies into QuestionCercle; at its default of
    ''' 0 it selects the first line of QuestionCercle.txt.
    ''' </summary>
    Dim y As Integer
    ''' <summary>
    ''' Row index into ListView15 that the Load handler copies into Nom; at its default of 0 it
    ''' selects the first line of Nom.txt.
    ''' </summary>
    Dim r As Integer
    Private surface As Double
    ''' <summary>
    ''' Order matters here: the Fill calls run first and the control setup second; the row reads at
    ''' the end come last, since they expect the list views to hold rows. A failure in those last
    ''' reads ends the handler early, but the controls are already set by then.
    ''' </summary>
    Private Sub C1DevoirCercle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window title becomes the assembly name; the same value is written again before each
        ' later Fill call, so the title never changes during loading.
        Me.Text = (My.Application.Info.AssemblyName)

        ' Each path is chemin followed by a fixed folder. VB's + treats a Nothing chemin as empty,
        ' so with no chemin set the path starts at the root of the current drive. The Boolean
        ' results are not checked, so a missing file leaves its list view empty; the lists that are
        ' used report the error in a message.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = (My.Application.Info.AssemblyName)
        ' Matiere.txt goes into ListView2, whose first row supplies the subject shown in
        ' MatiereFait; a failure here shows the exception text in a message box.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        ' Lecon.txt goes into ListView3; the handler later reads its tenth row, so the file needs
        ' at least ten lines for loading to finish.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        ' OptionResultat.txt goes into ListView4; like Matiere.txt and Lecon.txt, a read failure
        ' is reported in a message box.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        ' QuestionCercle.txt goes into ListView6, the list the current circle question is taken
        ' from at the end of this handler.
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        Me.Text = (My.Application.Info.AssemblyName)
        ' Nom.txt goes into ListView15, the source of the Nom row taken at the end of this
        ' handler; its errors are also shown in a message box.
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")


        ' The level list gets its entries by position: index 0 is diameter, 1 circumference, 2
        ' surface. The entries are appended, so each run of this handler adds all three again.
        NiveauFait.Items.Add("Calcule du Diamètre")
        NiveauFait.Items.Add("Circonférence")
        NiveauFait.Items.Add("surface")


        ' Starting state: both result pictures and labels, the timer box and the time-up label are
        ' hidden, masquer is shown, and both buttons and the answer box are disabled. Nothing in
        ' this handler turns any of them back on.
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
        ' DateTime.Now is converted implicitly to text in the current culture's format, so the
        ' label shows both date and time.
        DateDuJour.Text = DateTime.Now
        ' The user name is copied from the Login control on the Identification form, so that form
        ' must already hold the name when this form loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' When Matiere.txt has no line, the subject is left unset. The first field of the first
        ' line becomes the subject.
        If ListView2.Items.Count > 0 Then
            MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        End If
        ' Index 9 is the tenth line of Lecon.txt. With fewer lines, or with an empty list after a
        ' failed read, this throws ArgumentOutOfRangeException, and the handler stops before
        ' QuestionCercle and Nom are set.
        LessonFait.Text = ListView3.Items(9).SubItems(0).Text
        ' The whole row at index y, not just its text, is handed to QuestionCercle; with y at 0
        ' and an empty ListView6 this throws just as the lesson read does.
        QuestionCercle = ListView6.Items(y)
        ' Same rule as above for Nom: row r of ListView15, which must exist or the handler throws.
        Nom = ListView15.Items(r)

    End Sub

#Region "remplir les listviews à partir des fichiers textes"

    ''' <summary>
    ''' Reads sPath line by line into ListView1 and returns True once the whole file has been added.
    ''' Any exception is swallowed and gives False, with no message. Omitting sPath reads the
    ''' default path from the root of the current drive. The textfile1 fallback applies only when an
    ''' empty string or Nothing is passed, because Len returns 0 for both.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator parameter is overwritten, so every line is split at '|' whatever the
            ' caller passes.
            sSeperator = "|"
            ' A missing file makes this constructor throw FileNotFoundException. The function then
            ' returns False before the Exists test runs, without a message: no results file exists
            ' before the first save.
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ' The detail view with grid lines and whole-row selection is set only when the
                ' file opened, so a failed read leaves the list view's display settings as they
                ' were.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' The test sits at the bottom, so the loop body runs once more when ReadLine
                ' returns Nothing at end of file; the inner check keeps that Nothing from becoming
                ' a row.
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        ' Every '|' starts a new field: "a|b|c" gives three fields, "a||c" gives
                        ' "a", "" and "c", and an empty line gives one empty field, so blank lines
                        ' still become rows.
                        sArray = sLine.Split(sSeperator)
                        ' The first field becomes the row's text and SubItems(0); the remaining
                        ' fields follow as SubItems(1), SubItems(2) and so on. That is why the
                        ' Load handler reads SubItems(0) for the first column.
                        oItem = New ListViewItem(sArray)
                        ' Rows are appended to whatever the list already holds; nothing clears it,
                        ' so reading the same file twice doubles every row.
                        ListView1.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                ' The reader is closed only after a complete read through this path.
                oRead.Close()
            End If
            ' Reached only when opening and reading did not throw, so True means every line of the
            ' file is now a row.
            bStatus = True
        Catch ex As Exception

        End Try
        ' False means an exception was thrown somewhere above; rows added before it stay in the
        ' list.
        Return bStatus
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but into ListView2, with textfile2 as the fallback for
    ''' an empty path. It differs in one way: a failure shows the exception text before returning
    ''' False.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            ' An unreadable path throws at this point, for example a missing file or a missing
            ' folder, and the catch below shows the message.
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView2.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception
            ' The message reports the failure, but the function still returns False, and the
            ' caller continues loading regardless.
            MessageBox.Show(ex.Message)
        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView3, the lesson list; textfile3 is the fallback for an empty path. Failures are
    ''' shown in a message box, and the Load handler needs at least ten rows here.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ' Row order follows line order, so the row at index 9 comes from the tenth
                        ' line of the file.
                        ListView3.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView4 from the given file, or from textfile4 when the path is empty; exceptions
    ''' are reported in a message box and return False.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView4.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView5, falling back on textfile5 for an empty path; exceptions are swallowed
    ''' silently and return False.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView5.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView6, the source of the current circle question, with textfile6 as the empty-path
    ''' fallback; exceptions are shown in a message box.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ' Each line of the question file becomes one row, which the Load handler
                        ' then picks by index y.
                        ListView6.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView7, with textfile7 as the fallback for an empty path; failures return False
    ''' without any message.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView7.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView8 from the given file, or from textfile8 when the path is empty; errors are
    ''' swallowed and return False.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView8.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView9, with textfile9 as the empty-path fallback; exceptions give False and no
    ''' message.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView9.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView10, falling back on textfile10 for an empty path; a failure returns False
    ''' silently.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView10.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView11 from the given file, or from textfile11 when the path is empty; errors are
    ''' swallowed and return False.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView11.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView12, with textfile12 as the fallback for an empty path; failures return False
    ''' without a message.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView12.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView13, with textfile13 as the empty-path fallback; any exception yields False and
    ''' no message.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView13.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView14 from the given file, or from textfile14 when the path is empty; errors are
    ''' swallowed and return False.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ListView14.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView15, the source of Nom, with textfile15 as the fallback for an empty path;
    ''' exceptions are shown in a message box before returning False.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ' The Load handler later takes row r of this list, so the file needs at
                        ' least r + 1 lines.
                        ListView15.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bStatus
    End Function
    ''' <summary>
    ''' Fills ListView16 the same way, with textfile16 as the fallback for an empty path; exceptions
    ''' are swallowed and return False.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim al As New ArrayList()
        Dim bStatus As Boolean = False
        Try
            Dim oItem As ListViewItem
            Dim oRead As IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            oRead = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = oRead.ReadLine()
                    If Not (sLine Is Nothing) Then
                        sArray = sLine.Split(sSeperator)
                        oItem = New ListViewItem(sArray)
                        ' As in every other Fill function, rows are only appended, so the list's
                        ' previous contents stay ahead of the new ones.
                        ListView16.Items.Add(oItem)
                    End If
                Loop While Not (sLine Is Nothing)
                oRead.Close()
            End If
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function

#End Region


End Class
