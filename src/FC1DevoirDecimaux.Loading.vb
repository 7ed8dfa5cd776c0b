' Reads sixteen pipe-delimited text files into sixteen ListView controls when the form loads, then
' sets the form's starting state and copies chosen rows out of those lists. The Load handler calls
' one Fill_TreeView function per file. Each function is bound to one ListView and one fallback
' path field, and returns True only if opening and reading raised no exception. Twelve of the
' sixteen results are combined into one flag, and if it is False the form closes before any row is
' indexed. Otherwise the handler hides and disables the outcome, timer and answer controls, and
' copies the subject row, the lesson row, and the question and name rows at given indexes into
' form fields.
Imports System
Imports AxWMPLib
Imports System.Media
Imports System.Collections
Imports System.IO.StreamReader
Imports System.IO
Imports Microsoft.VisualBasic
Imports AxAcroPDFLib
Partial Public Class FC1DevoirDecimaux
    Inherits System.Windows.Forms.Form
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Runs when the form is loaded. Every Fill call must come before the row lookups below,
    ''' because those lookups index rows that the Fill functions add. Moving a lookup above its Fill
    ''' call would index an empty list and throw.
    ''' </summary>
    Private Sub FC1DevoirDecimaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each file becomes one list: every line is a row and every pipe-separated field a column.
        ' A missing or unreadable list that the lines below look up makes its call return False,
        ' and the load then stops before any lookup. The results file does not exist before the
        ' first save, so its read stays silent.
        Dim chargeOk As Boolean = True
        ' The return value is discarded, so a missing or unreadable GestionDevoirCycle1.txt leaves
        ' ListView1 empty without stopping the load; nothing below reads ListView1.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' And, unlike AndAlso, always evaluates both sides, and the Fill call sits on the left, so
        ' every file is still read after an earlier failure. Example: Matiere.txt is missing, this
        ' call returns False, chargeOk becomes False, and all later calls still run and fill their
        ' lists.
        chargeOk = Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt must hold at least six lines, because LessonFait later reads row index 5; a
        ' shorter file still returns True here and that lookup then throws.
        chargeOk = Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 is not indexed in this handler, so leaving it empty cannot break the lookups
        ' below.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' From here on, each question file fills one ListView whose row at a given index is copied
        ' into the matching Question field after the flag check.
        chargeOk = Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        chargeOk = Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionNombreDecimal.txt", "|") And chargeOk
        Me.Text = My.Application.Info.AssemblyName
        ' The results of this call and the next are discarded; ListView14 and ListView15 are not
        ' indexed in this handler, so missing files here let the load continue.
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt is the last file combined into the flag; its list supplies the Nom row.
        chargeOk = Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|") And chargeOk
        ' chargeOk is True only when all twelve combined calls finished without an exception. An
        ' existing but empty file still counts as success, so the row lookups below can still
        ' throw on an empty list.
        If Not chargeOk Then
            MsgBox("A data file could not be read.")
            ' Close does not end this handler, so Exit Sub is needed; without it the lookups below
            ' would index lists that failed to load.
            Me.Close()
            Exit Sub
        End If
        ' Items.Add appends, so the three levels sit at indexes 0, 1 and 2 in this order.
        NiveauFait.Items.Add("Whole and decimal part")
        NiveauFait.Items.Add("Operation")
        NiveauFait.Items.Add("Comparaison")
        ' The outcome images and texts, the timer controls and the answer controls start hidden or
        ' disabled, and masquer starts visible; this handler shows or enables none of them again.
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
        ' Assigning a DateTime to a String property converts it with the current culture's date
        ' and time format, so the shown text follows the machine's regional settings.
        DateDuJour.Text = DateTime.Now
        ' Reads the login text from the Identification form's default instance, so the label gets
        ' whatever text that box holds at this moment.
        NomUtilisateur.Text = Identification.Login.Text
        ' Takes the first column of the first row of Matiere.txt; an empty file passes the flag
        ' check but makes Items(0) throw ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 5 is the sixth line of Lecon.txt; for example, a five-line file gives rows 0 to 4,
        ' and this line throws.
        LessonFait.Text = ListView3.Items(5).SubItems(0).Text
        ' Each Question field receives the whole ListViewItem, so its SubItems carry every
        ' pipe-separated field of that line. Each index must lie between zero and its list's row
        ' count minus one, or the line throws.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)


        ' The row of PrimaryQuestionNombreDecimal.txt at index o is copied the same way, with the
        ' same bound.
        QuestionNombreDecimal = ListView13.Items(o)

        ' Nom receives the row of Nom.txt at index u, which must also be below that list's row
        ' count.
        Nom = ListView16.Items(u)

    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line, and returns True only when
    ''' no exception was raised. Rows are added after those the list already holds, so a second call
    ''' with the same file duplicates every row. The separator argument is overwritten below, so
    ''' only the pipe character is ever used.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            ' Len returns 0 for both Nothing and an empty string, so either one switches to
            ' textfile1. The optional default path is not empty, so leaving the argument out never
            ' reaches this branch.
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile1

            End If
            ' Whatever separator the caller passed is replaced here, so a call with another
            ' separator still splits on pipes.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing or locked file makes
            ' this constructor throw. The Catch then leaves Succes False and ListView1 unchanged.
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                'Sets the View property of the ListView control to Details.
                ListView1.View = View.Details
                'Sets the GridLines property of the ListView control to true.
                ListView1.GridLines = True
                ' Sets the FullRowSelect property of the ListView control to true.
                ' This allows the entire row to be selected.
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing only at end of file, so the loop reads each line once
                ' and then stops; an empty line comes back as an empty string and still becomes a
                ' row.
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' The one-character string converts to a Char for the array. Split keeps
                        ' empty fields: "A||B" gives "A", "" and "B", and a line without a pipe
                        ' gives a single field.
                        sTemp = sLine.Split(New Char() {sSeperator})
                        ' The first field becomes the item's text, which is also SubItems(0) as
                        ' read by the Load handler; each further field becomes the next SubItem.
                        item = New ListViewItem(sTemp)
                        ListView1.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            ' Reached only when opening and reading raised no exception; an existing empty file
            ' reaches it too, having added no rows.
            Succes = True

        Catch ex As Exception

        End Try

        ' False means an exception occurred; rows added before a failure partway through the file
        ' stay in the list.
        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView2 by the same rules as Fill_TreeView, with textfile2 as the fallback for an
    ''' empty path. Load passes Matiere.txt, combines the result into its flag and reads the first
    ''' column of row 0.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile2

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ' Row 0 here is the first line of Matiere.txt, the one the Load handler
                        ' copies into MatiereFait.
                        ListView2.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView3, falling back to textfile3. Load passes Lecon.txt, combines the result into
    ''' its flag and reads row index 5, so the file needs six or more lines.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile3

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView3.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView4, falling back to textfile4. Load passes OptionResultat.txt and ignores the
    ''' result.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile4

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView4.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView5, falling back to textfile5. Load passes QuestionAddition.txt, combines the
    ''' result into its flag and copies one row into QuestionAddition.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile5

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ' Rows keep file order, so the index used in Load is the zero-based line
                        ' number in QuestionAddition.txt; the third line, for example, is
                        ' Items(2).
                        ListView5.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView6, falling back to textfile6. Load passes QuestionAdditionN3.txt, combines the
    ''' result into its flag and copies one row into QuestionAdditionN3.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile6

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView6.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView7, falling back to textfile7. Load passes QuestionMultiplication.txt, combines
    ''' the result into its flag and copies one row into QuestionMultiplication.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile7

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView7.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView8, falling back to textfile8. Load passes QuestionMultiplicationN3.txt,
    ''' combines the result into its flag and copies one row into QuestionMultiplicationN3.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile8

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView8.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView9, falling back to textfile9. Load passes QuestionSoustraction.txt, combines
    ''' the result into its flag and copies one row into QuestionSoustraction.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile9

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView9.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView10, falling back to textfile10. Load passes QuestionSoustractionN3.txt,
    ''' combines the result into its flag and copies one row into QuestionSoustractionN3.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile10

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView10.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView11, falling back to textfile11. Load passes QuestionDivision.txt, combines the
    ''' result into its flag and copies one row into QuestionDivision.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile11

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView11.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView12, falling back to textfile12. Load passes QuestionDivisionN3.txt, combines
    ''' the result into its flag and copies one row into QuestionDivisionN3.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile12

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView12.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView13, falling back to textfile13. Load passes PrimaryQuestionNombreDecimal.txt,
    ''' combines the result into its flag and copies one row into QuestionNombreDecimal.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile13

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView13.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView14, falling back to textfile14. Load passes QuestionChampN3.txt, ignores the
    ''' result and does not index this list.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile14

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView14.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView15, falling back to textfile15. Load passes QuestionCommerce.txt, ignores the
    ''' result and does not index this list.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile15

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ListView15.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function
    ''' <summary>
    ''' Fills ListView16, falling back to textfile16. Load passes Nom.txt as the last file before
    ''' the flag check and copies one row into Nom.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sTemp() As String
        Dim i As ArrayList = New ArrayList
        Dim Succes As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try

            sLine = ""
            If Len(sPath) = 0 Then  'If sPath was not passed in, use the default file

                sPath = textfile16

            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sTemp = sLine.Split(New Char() {sSeperator})
                        item = New ListViewItem(sTemp)
                        ' Each line of Nom.txt becomes one row here; the Load handler copies just
                        ' one of them, by index, into Nom.
                        ListView16.Items.Add(item) 'Add All The Items
                    End If
                Loop Until sLine Is Nothing
                ' close the reader
                objReader.Close()
            End If
            Succes = True

        Catch ex As Exception

        End Try

        Return Succes

    End Function


End Class
