' Fills list views from pipe-delimited text files when the form opens, then sets the form's
' starting state. The Load handler calls one loader per list view. Each loader reads its file line
' by line, splits every line at "|" and appends one row per line. Load then reads particular rows
' back: the first row of the subject list, row index 8 of the lesson list, and rows i and r of the
' rectangle-question and name lists, so every loader must run before those reads. Finally it hides
' the result pictures, labels and timer, and disables the answer controls.
Partial Public Class C1DevoirRectangle
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    ''' <summary>
    ''' Answer box. Load disables it together with both buttons, and nothing in Load enables it
    ''' again.
    ''' </summary>
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Chrono and TempsFini are hidden at load, so no time is shown when the form opens.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    ''' <summary>
    ''' Of the status controls that Load sets, masquer is the only one it makes visible.
    ''' </summary>
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 to ListView4 get GestionDevoirCycle1.txt, Matiere.txt, Lecon.txt and
    ''' OptionResultat.txt, filled by Fill_TreeView through Fill_TreeView4.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 to ListView14 get the shape and problem question files, ListView15 gets Nom.txt,
    ''' and ListView16 is filled only by Fill_TreeView16, which Load does not call.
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

    ''' <summary>
    ''' i and r are row indexes into ListView5 and ListView15. As class Integers they start at 0, so
    ''' Load picks the first row of each list unless they are set earlier.
    ''' </summary>
    Dim Longueur, i, r As Integer

    ''' <summary>
    ''' Runs once when the form is shown. The order is required: all loaders run first, because the
    ''' reads of ListView2, ListView3, ListView5 and ListView15 further down need their rows to
    ''' exist. Load ignores each loader's Boolean result, so a failed load is only noticed when a
    ''' row index is missing.
    ''' </summary>
    Private Sub C1DevoirRectangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is set to the assembly name. The later assignments write the same value
        ' again, so the title does not change between loads.
        Me.Text = My.Application.Info.AssemblyName

        ' chemin is joined with a path that already starts with a backslash, so it must not end
        ' with one. With chemin "C:\Data" this reads
        ' "C:\Data\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt".
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Subject list. Fill_TreeView2 is the only loader that shows a message box when it fails.
        ' The other loaders fail silently.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Lesson list. It must hold at least nine lines, because Load later reads row index 8 from
        ' ListView3.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Result options go into ListView4. Load reads nothing back from this list.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Rectangle questions go into ListView5. Row i of this list is handed to QuestionRectangle
        ' at the end of Load.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Loaders 6 to 14 fill ListView6 to ListView14 in the same way. Load does not read any of
        ' their rows back.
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
        ' Names go into ListView15. Row r is handed to Nom at the end of Load, so this call must
        ' stay above that read.
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")


        ' Items are added in this order, so index 0 is "Périmètre", 1 is "Surface ou aire " and 2
        ' is "Longueur". The second entry ends with a space, so any text comparison must include
        ' it.
        NiveauFait.Items.Add("Périmètre")
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Longueur")

        ' Success and failure feedback starts hidden, so no verdict shows before an answer is
        ' given.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' Both buttons and the answer box start disabled. Load itself never turns them back on.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        ' The second answer box starts hidden, unlike the first, which is only disabled.
        Reponse2.Visible = False

        ' Date.Now is turned into text with the current culture's date and time format, so what is
        ' shown depends on the machine's regional settings.
        DateDuJour.Text = Date.Now
        ' Copies the login text from the Identification form. That form's Login control must exist
        ' when this form loads.
        NomUtilisateur.Text = Identification.Login.Text

        ' SubItems(0) of a ListViewItem is its own text, which is the first "|" field of the line.
        ' For a line "A|B", this shows "A". If Matiere.txt is empty or missing, Items(0) throws,
        ' and Load has no handler for it.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 8 is the ninth line of Lecon.txt. With only eight lines, the valid indexes are 0
        ' to 7, so this read throws.
        LessonFait.Text = ListView3.Items(8).SubItems(0).Text


        ' With i still at 0, this is the first line of QuestionRectangle.txt. An empty list throws
        ' here.
        QuestionRectangle = ListView5.Items(i)
        ' With r at 0, this is the first name in Nom.txt.
        Nom = ListView15.Items(r)

    End Sub
    ''' <summary>
    ''' Reads a text file into ListView1, one row per line, and returns True when the read finishes
    ''' without an exception. Load always passes a full path, so the default path is used only by
    ''' callers that omit the argument.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            ' An empty path is replaced by textfile1.
            If (Len(sPath) = 0) Then sPath = textfile1
            ' The separator is always forced to "|", whatever the caller passed in.
            sSeperator = "|"

            ' If the file is missing, the StreamReader constructor throws. Control goes to the
            ' Catch and the function returns False, so the Exists test below only ever sees a file
            ' that opened.
            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ' The details view with full-row select shows each subitem in its own column and
                ' highlights whole rows.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing only at end of file, which stops the loop. A blank line
                ' returns "", which still becomes a row with one empty cell.
                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        ' Splitting keeps empty fields. "a||b" gives three cells: "a", "" and "b".
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        ' The array's first element becomes the item text and the rest become
                        ' subitems. For "a|b|c", the text is "a" and there are three subitems in
                        ' all, because SubItems(0) is the text itself.
                        MyLv = New ListViewItem(LvLineArr)
                        ' Rows are appended to whatever the list already holds. Calling the loader
                        ' twice doubles every row.
                        ListView1.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                ' The reader is closed on this path, after the last line has been read.
                MySR.Close()
            End If
            ' Set even when the file had no lines, so True means the read completed, not that any
            ' rows were added.
            bRet = True
        Catch ex As Exception
        End Try

        ' False means the file could not be opened or read.
        Return (bRet)

    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but it fills ListView2 and falls back to textfile2. It differs
    ''' only in reporting its exception with a message box.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile2
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ' Row order matches line order, so row 0, which Load puts into
                        ' MatiereFait, is the first line of the file.
                        ListView2.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
            ' Shows the exception text, for example a file-not-found message. The function still
            ' returns False, and Load goes on to read ListView2.Items(0).
            MsgBox(ex.Message)
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView3, or reads textfile3 when given an empty path. Load needs row index 8 from
    ''' this list.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile3
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ' The ninth line read lands at index 8, the row Load uses for LessonFait.
                        ListView3.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView4 from the given file, or from textfile4 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile4
            sSeperator = "|"

            ' A missing file throws here, before any list view setting is changed, and the
            ' function returns False.
            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView4.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView5, or reads textfile5 when given an empty path. Load takes row i from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile5
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ' The rows keep file order, so i = 0 selects the first question line.
                        ListView5.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView6 from the given file, or from textfile6 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile6
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView6.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView7 from the given file, or from textfile7 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile7
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView7.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView8 from the given file, or from textfile8 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile8
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView8.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView9 from the given file, or from textfile9 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile9
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView9.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView10 from the given file, or from textfile10 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile10
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView10.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView11 from the given file, or from textfile11 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile11
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView11.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView12 from the given file, or from textfile12 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile12
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView12.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView13 from the given file, or from textfile13 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile13
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView13.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function

    ''' <summary>
    ''' Fills ListView14 from the given file, or from textfile14 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile14
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView14.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function
    ''' <summary>
    ''' Fills ListView15, or reads textfile15 when given an empty path. Load takes row r from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile15
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ' One name row is added per line. A blank line still adds a row, which
                        ' moves every later name down by one index.
                        ListView15.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function
    ''' <summary>
    ''' Fills ListView16 with the same steps, or reads textfile16 when given an empty path. Load
    ''' does not call it, so ListView16 gets rows only when some other member calls it.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyDataListView As New ArrayList()
        Dim LvLineArr() As String
        Dim MyLv As ListViewItem
        Dim MySR As System.IO.StreamReader
        Dim MyFileBufferString As String
        Dim bRet As Boolean = False

        Try

            MyFileBufferString = ""

            If (Len(sPath) = 0) Then sPath = textfile16
            sSeperator = "|"

            MySR = New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    MyFileBufferString = MySR.ReadLine
                    If Not (MyFileBufferString Is Nothing) Then
                        LvLineArr = MyFileBufferString.Split(sSeperator)
                        MyLv = New ListViewItem(LvLineArr)
                        ListView16.Items.Add(MyLv)
                    End If
                Loop While Not (MyFileBufferString Is Nothing)

                MySR.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try

        Return (bRet)

    End Function
End Class
