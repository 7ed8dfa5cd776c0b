Imports System.IO
Imports System
Imports AxWMPLib
Imports System.Windows.Forms
Imports System.Collections
Imports System.Media
Partial Public Class PrimaryDevoirDecimaux
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Runs once when the form loads. Every list is filled before any of its items is read by
    ''' index, so the Fill_TreeView calls must stay above the index reads further down.
    ''' </summary>
    Private Sub PrimaryDevoirDecimaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' A Fill_TreeView call returns False instead of throwing when its file is missing or
        ' unreadable, and no result is checked here. A failed load leaves that list empty, and the
        ' first index read on that list below then throws.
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
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionNombreDecimal.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        ' The order of these adds fixes each level's index in NiveauFait: 0, 1 and 2.
        NiveauFait.Items.Add("Whole part and partue decimal")
        NiveauFait.Items.Add("Operation")
        NiveauFait.Items.Add("Comparison")
        ' ImageRater, ImageTrouver, TexteRater, TexteTrouver, Chrono and TempsFini start hidden,
        ' so no result or time is shown before work starts.
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' BtnOperation, BtnReponse and Reponse start disabled, so no answer can be entered or
        ' checked until they are enabled again.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False
        ' The date is turned into text with the current culture's format, so how it looks depends
        ' on the machine settings.
        DateDuJour.Text = DateTime.Now
        ' The login name is copied once at load; a later change to Identification.Login does not
        ' update this label.
        NomUtilisateur.Text = Identification.Login.Text


        ' Matiere.txt needs at least one line here. SubItems(0) is the item's own text, which is
        ' the first pipe field of that line.
        MatiereFait.Text = ListView2.Items.Item(0).SubItems(0).Text
        ' Lecon.txt needs at least six lines here, because index 5 is the sixth line. Its first
        ' pipe field becomes the lesson shown.
        LessonFait.Text = ListView3.Items.Item(5).SubItems(0).Text

        ' Each index below must lie between 0 and its list's item count minus one when the form
        ' loads. Otherwise Item throws ArgumentOutOfRangeException and the rest of this handler
        ' does not run.
        QuestionAddition = ListView5.Items.Item(i)
        QuestionAdditionN3 = ListView6.Items.Item(y)
        QuestionMultiplication = ListView7.Items.Item(z)
        QuestionMultiplicationN3 = ListView8.Items.Item(k)
        QuestionSoustraction = ListView9.Items.Item(x)
        QuestionSoustractionN3 = ListView10.Items.Item(p)
        QuestionDivision = ListView11.Items.Item(m)
        QuestionDivisionN3 = ListView12.Items.Item(n)

        ' The same range rule applies: o must fit ListView13 and u must fit ListView16, which
        ' holds Nom.txt.
        PrimaryQuestionNombreDecimal = ListView13.Items.Item(o)
        Nom = ListView16.Items.Item(u)

    End Sub
    ''' <summary>
    ''' Reads a pipe-separated file into ListView1, one row per line. For example, the line
    ''' "Addition|3.5|2.1" gives an item with text "Addition" and sub-items "3.5" and "2.1". Rows
    ''' are appended, so a second call adds duplicate rows. Returns True when reading finishes and
    ''' False on any exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            ' An empty path falls back to textfile1. The optional default is used only when the
            ' argument is left out, and a relative path there is resolved against the current
            ' directory.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is always the pipe; any value passed in is replaced here.
            sSeperator = "|"
            ' A missing file makes this constructor throw before the Exists check runs, so the
            ' function returns False and ListView1 is left as it was.
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ' Details view is needed for sub-items to show as columns. GridLines and
                ' FullRowSelect only take effect in this view.
                ListView1.View = View.Details
                ListView1.GridLines = True

                ListView1.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    ' ReadLine returns Nothing at end of file; this check keeps that last read
                    ' from adding a row.
                    If Not strLine Is Nothing Then
                        ' The split is on the pipe character and keeps empty fields. For example,
                        ' "a||b" gives three fields with an empty middle one, a trailing pipe adds
                        ' an empty last field, and an empty line gives one row with empty text.
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView1.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            ' An empty file also gets here and returns True with no rows, so True does not mean
            ' the list has items.
            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView2 and falls back to textfile2 on an empty
    ''' path. The load handler reads item 0, so the file needs at least one line.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView2.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView3 and falls back to textfile3 on an empty
    ''' path. The load handler reads item 5, so the file needs at least six lines.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView3.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView4 and falls back to textfile4 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView4.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView5 and falls back to textfile5 on an empty
    ''' path. The load handler reads item i, so the file needs more than i lines.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView5.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView6 and falls back to textfile6 on an empty
    ''' path. The load handler reads item y.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView6.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView7 and falls back to textfile7 on an empty
    ''' path. The load handler reads item z.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView7.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView8 and falls back to textfile8 on an empty
    ''' path. The load handler reads item k.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView8.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView9 and falls back to textfile9 on an empty
    ''' path. The load handler reads item x.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView9.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView10 and falls back to textfile10 on an
    ''' empty path. The load handler reads item p.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView10.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function

    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView11 and falls back to textfile11 on an
    ''' empty path. The load handler reads item m.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView11.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView12 and falls back to textfile12 on an
    ''' empty path. The load handler reads item n.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView12.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView13 and falls back to textfile13 on an
    ''' empty path. The load handler reads item o.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView13.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView14 and falls back to textfile14 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView14.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView15 and falls back to textfile15 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView15.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function
    ''' <summary>
    ''' Same rules as Fill_TreeView, but it fills ListView16 and falls back to textfile16 on an
    ''' empty path. The load handler reads item u.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrPath As String()
        Dim arrCollection As New ArrayList
        Dim blnReturn As Boolean = False             '//Also initialise the return variable

        Try
            Dim itm As ListViewItem
            Dim objReader As StreamReader
            Dim strLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then        '//first check whether it exists

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    strLine = objReader.ReadLine
                    If Not strLine Is Nothing Then
                        arrPath = strLine.Split(sSeperator)
                        itm = New ListViewItem(arrPath)

                        ListView16.Items.Add(itm)
                    End If
                Loop While Not strLine Is Nothing           '//So as long as the strLine string is not empty, keep on adding
                objReader.Close()
            End If

            blnReturn = True                                '/return is true if we got till here
        Catch ex As Exception                               '//catch exception(s)
        End Try
        Return blnReturn                                    '//return the value of blnReturn on error or success
    End Function


End Class
