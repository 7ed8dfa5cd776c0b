' Populates the form at startup by reading a series of pipe-separated text files under the chemin
' folder, each into its own ListView with one row per line and one column per field. The Load
' handler calls the loaders in a fixed order and then sets up the exercise screen from those
' lists: the subject and lesson labels, the level choices, the initial visibility and enabled
' state of controls, and one question row per category. Fill_TreeView2 is the only loader whose
' result can stop Load. The row lookups at the end assume the lists just filled hold enough rows,
' so the loader calls must stay ahead of them.
Imports System.IO

Partial Public Class PrimaireDevoirSoustraction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised before the form first appears. Every statement after the loader calls indexes lists
    ''' those loaders have just filled, so moving a lookup above its loader makes it read an empty
    ''' list and throw.
    ''' </summary>
    Private Sub PrimaireDevoirSoustraction_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The caption is the assembly name from My.Application.Info, and each later line like this
        ' one writes that same value again between loaders.
        Me.Text = My.Application.Info.AssemblyName

        ' Every path is built by joining chemin and a string that begins with a backslash. Each
        ' loader adds rows without clearing its list first, so running this handler twice would
        ' double every list. The True/False of each loader except Fill_TreeView2 is ignored here,
        ' so such a file that fails to load only shows up later as a short or empty list.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' A False here means Matiere.txt could not be opened or read, and Fill_TreeView2 has
        ' already shown the exception text. Returning right after Close keeps the remaining
        ' loaders from running, and also the ListView2 lookup, which needs at least one row.
        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") Then
            Me.Close()
            Return
        End If

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' Fill_TreeView5 through Fill_TreeView12 fill the lists from which one row each is picked
        ' at the end of this handler. An unreadable file leaves its list empty, and that pick then
        ' throws.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' ListView13, ListView14 and ListView15 are filled here, but this handler reads no row
        ' from them.
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' Nom.txt feeds ListView16, whose row is the last one picked below.
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' The choices are added as strings, so code reading the selection gets "1", "2" or "3",
        ' not numbers.
        NiveauFait.Items.Add("1")
        NiveauFait.Items.Add("2")
        NiveauFait.Items.Add("3")


        ' Of these controls, only masquer starts visible.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' Operation and answer controls start disabled, so nothing can be asked or answered until
        ' another handler enables them.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False

        ' Date.Now becomes text through the implicit Date-to-String conversion, which follows the
        ' current culture; a French culture, for example, gives day/month/year followed by the
        ' time.
        DateDuJour.Text = Date.Now


        ' Copies the Login text of Identification at the moment this form loads; later edits there
        ' do not reach NomUtilisateur.
        NomUtilisateur.Text = Identification.Login.Text


        ' Index 0 is the first line of Matiere.txt, and its first field is the item text, so a
        ' line such as "Maths|x" shows "Maths".
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 1 is the second line of Lecon.txt, not the first. With only one line, this lookup
        ' throws ArgumentOutOfRangeException and the rest of Load never runs.
        LessonFait.Text = ListView3.Items(1).SubItems(0).Text


        ' Each field receives the row item itself, taken at the position held in its own index
        ' field. Each index must lie between 0 and that list's row count minus one when this runs;
        ' for example, an index of 3 needs at least four lines in the file.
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

#Region "ImportTextDevoirGestion"


    ''' <summary>
    ''' Reads sPath line by line into ListView1. It returns True once the file has been read to its
    ''' end, and False on any exception, which it swallows without a message. An empty or Nothing
    ''' path falls back to textfile1, because Len returns 0 for both. The default value applies only
    ''' when a caller omits the argument, and Load always passes a full path.
    ''' </summary>
    Private Function Fill_TreeView _
                    (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                               Optional sSeperator As String = "|" _
                               ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        ' Stays False unless every step inside the Try completes, and it is the function's only
        ' success signal.
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator the caller passes is replaced by the pipe, so every file these
            ' loaders read must be pipe-separated.
            sSeperator = "|"
            ' The reader is opened before the File.Exists test, so a missing file raises
            ' FileNotFoundException here and goes straight to the Catch with bReadFile still
            ' False. The test below is therefore reached only for a file that opened.
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ' Details view is what shows subitems as columns. These three settings are applied
                ' before the first row is added, and they are applied even when the file is empty.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing only at the end of the file, so the loop runs once per
                ' line plus one final pass in which the inner test adds no row. A blank line is
                ' not Nothing: it becomes a row whose single field is empty.
                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Splitting "3|4|7" gives three fields. The ListViewItem takes the first
                        ' as its text and the others as subitems, so the row shows 3, 4 and 7 in
                        ' its columns. Two pipes side by side give an empty field between them.
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView1.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                ' Close is reached only on the normal path. An exception while reading skips it
                ' and leaves the rows added so far in the list.
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView2, falls back to textfile2 and shows an error
    ''' in a message box before returning False. Load reads the first row of this list.
    ''' </summary>
    Private Function Fill_TreeView2 _
                    (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                               Optional sSeperator As String = "|" _
                               ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            ' Like Fill_TreeView, an empty or Nothing path is replaced, here by textfile2.
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView2.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
            ' Shows only ex.Message, for example the could-not-find-file text from the
            ' StreamReader constructor. Load then closes the form on the False that follows.
            MessageBox.Show(ex.Message)
        End Try
        Return (bReadFile)
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView3, with textfile3 as the fallback path. Load later
    ''' reads the second row of this list, so Lecon.txt needs at least two lines.
    ''' </summary>
    Private Function Fill_TreeView3 _
                 (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                            Optional sSeperator As String = "|" _
                            ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            ' Reached only when the StreamReader above opened without throwing.
            If File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView3.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function

    ''' <summary>
    ''' Fills ListView4 from OptionResultat.txt with the same steps and textfile4 as the fallback
    ''' path. Any failure is silent and Load ignores the result, so an unreadable file shows up only
    ''' as an empty or partial list.
    ''' </summary>
    Private Function Fill_TreeView4 _
                    (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                               Optional sSeperator As String = "|" _
                               ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView4.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView5, with fallback textfile5. Load then takes the row at index i from
    ''' this list, so QuestionAddition.txt needs more than i lines.
    ''' </summary>
    Private Function Fill_TreeView5 _
                    (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                               Optional sSeperator As String = "|" _
                               ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Every line is cut on the pipe, including a header line if the file has
                        ' one; such a line becomes an ordinary row and counts toward the row
                        ' indexes Load uses.
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView5.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView6, with fallback textfile6. Load takes the row at index y, so a file
    ''' with y lines or fewer makes that lookup throw.
    ''' </summary>
    Private Function Fill_TreeView6 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView6.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function

    ''' <summary>
    ''' Same steps for ListView7, with fallback textfile7. Load takes the row at index z from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView7 _
                    (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                               Optional sSeperator As String = "|" _
                               ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Rows may have different numbers of fields, because each ListViewItem
                        ' gets as many subitems as its line has pipe-separated parts. Subitems
                        ' beyond the list's column headers are kept but not displayed.
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView7.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView8, with fallback textfile8. Load takes the row at index k from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView8 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView8.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView9, with fallback textfile9. Load takes the row at index x, so
    ''' QuestionSoustraction.txt must hold more than x lines.
    ''' </summary>
    Private Function Fill_TreeView9 _
                    (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                               Optional sSeperator As String = "|" _
                               ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView9.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView10, with fallback textfile10. Load takes the row at index p from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView10 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView10.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            ' Set only after the loop has run to the end of the file, so True means every line
            ' became a row.
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView11, with fallback textfile11. Load takes the row at index m from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView11 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView11.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView12, with fallback textfile12. Load takes the row at index n from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView12 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView12.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function
    ''' <summary>
    ''' Same steps for ListView13, with fallback textfile13. Load ignores the result and reads no
    ''' row from this list, so a failure here changes nothing else in Load.
    ''' </summary>
    Private Function Fill_TreeView13 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView13.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function

    ''' <summary>
    ''' Same steps for ListView14, with fallback textfile14. The result is ignored by Load.
    ''' </summary>
    Private Function Fill_TreeView14 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView14.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                oStreamReader.Close()
            End If
            ' Reading stops at the first exception, so a file that fails halfway leaves its
            ' earlier lines as rows and returns False.
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function

    ''' <summary>
    ''' Same steps for ListView15, with QuestionCommerce.txt as the path from Load and textfile15 as
    ''' the fallback for an empty path. The result is ignored by Load.
    ''' </summary>
    Private Function Fill_TreeView15 _
                (Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional sSeperator As String = "|" _
                           ) As Boolean

        Dim lsArray() As String
        Dim alColumns As New ArrayList
        Dim bReadFile As Boolean = False

        Try
            Dim oLineItem As ListViewItem
            Dim oStreamReader As StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            ' Reached only after the reader opened, because the constructor above throws first for
            ' a missing file.
            If File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        lsArray = sLine.Split(sSeperator)
                        oLineItem = New ListViewItem(lsArray)
                        ListView15.Items.Add(oLineItem)
                    End If
                Loop While Not sLine Is Nothing
                ' On the normal path, the file is released here before True is returned.
                oStreamReader.Close()
            End If
            bReadFile = True
        Catch ex As Exception
        End Try
        Return (bReadFile)
    End Function

#End Region

End Class
