' Loads the data for the decimals homework form when it opens and puts the form in its starting
' state. Sixteen loader functions each read one "|"-delimited text file under chemin &
' "\SYVEBEX\Questionnaire\Devoir\" into the matching ListView1 to ListView16, one ListViewItem per
' line, with the first field as the item text and the other fields as subitems. The Load handler
' calls the loaders in order and only then reads from the filled lists, so rows must exist before
' it picks the subject, the lesson and the current question items. The loaders share no state
' except the ListView each appends to and the textfile fields used as fallback paths.
Imports System
Imports System.IO
Imports System.Media
Imports System.Windows.Forms


Partial Public Class PrimaireDevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column header declared WithEvents, so its events can be handled with Handles clauses on this
    ''' partial form.
    ''' </summary>
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader

#Region "ListView1 Fill Treeview"

    ''' <summary>
    ''' Runs once when the form loads. Order matters here: every Fill_TreeViewN call must finish
    ''' before the lines further down index ListView2, ListView3, ListView5 to ListView13 and
    ''' ListView16, because those reads assume the lists already hold rows. Each loader catches its
    ''' own exceptions, so a failed file does not stop Load. The index reads after the loaders are
    ''' not inside any Try, so a list that is too short makes Load itself throw.
    ''' </summary>
    Private Sub PrimaireDevoirDecimaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title is set to the assembly name before each loader, and the value is the same
        ' every time.
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 is filled from GestionDevoirPrimaire.txt. Its loader has an empty Catch, so a
        ' read error in this file shows no message.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt feeds ListView2, and the first row of that list later supplies MatiereFait.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt feeds ListView3. Load later reads row index 5, which is the sixth line, so
        ' this file needs at least six lines.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt goes into ListView4, which Load does not read afterwards.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' The next nine loaders fill ListView5 to ListView13 with the addition, subtraction,
        ' multiplication, division and decimal-number question files. Load later takes one row
        ' from each of these lists.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionNombreDecimal.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' QuestionChampN3.txt and QuestionCommerce.txt fill ListView14 and ListView15. Load picks
        ' no row from either list.
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt fills ListView16, and the Nom item is taken from that list below.
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' The three level choices are added in this order on every load, so they sit at indexes 0,
        ' 1 and 2 of NiveauFait.Items.
        NiveauFait.Items.Add("Partie entière et décimale")
        NiveauFait.Items.Add("Opération")
        NiveauFait.Items.Add("Comparaison")

        ' The success and failure pictures and texts all start hidden.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' Chrono and TempsFini start hidden, while masquer is shown.
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' The operation and answer buttons and the Reponse input start disabled, and Reponse2
        ' starts hidden, so no answer can be entered or submitted right after loading.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False

        ' Date.Now is turned into text with the current culture's date and time format when it is
        ' assigned to Text.
        DateDuJour.Text = Date.Now
        ' The user name is copied from the Login control on the Identification form, so it shows
        ' whatever that control holds at this moment.
        NomUtilisateur.Text = Identification.Login.Text
        ' Item(0).SubItems(0) is the first field of the first line of Matiere.txt, because a
        ' ListViewItem's first subitem is its own text. If ListView2 is empty, Item(0) throws
        ' ArgumentOutOfRangeException, and Load does not catch it.
        MatiereFait.Text = ListView2.Items.Item(0).SubItems(0).Text
        ' Index 5 means the sixth line of Lecon.txt. With fewer than six rows this line throws.
        LessonFait.Text = ListView3.Items.Item(5).SubItems(0).Text

        ' Each current question is fetched by position from its list, using the value the
        ' single-letter field holds at load time. The field keeps the ListViewItem object, which
        ' stays in the list. Each index must be below that list's Items.Count or the lookup
        ' throws; for example, with 10 lines in QuestionAddition.txt, i can be 0 to 9.
        QuestionAddition = ListView5.Items.Item(i)
        QuestionAdditionN3 = ListView6.Items.Item(y)
        QuestionMultiplication = ListView7.Items.Item(z)
        QuestionMultiplicationN3 = ListView8.Items.Item(k)
        QuestionSoustraction = ListView9.Items.Item(x)
        QuestionSoustractionN3 = ListView10.Items.Item(p)
        QuestionDivision = ListView11.Items.Item(m)
        QuestionDivisionN3 = ListView12.Items.Item(n)
        QuestionNombreDecimal = ListView13.Items.Item(o)
        ' Nom takes its row from ListView16 in the same way, using u.
        Nom = ListView16.Items.Item(u)

    End Sub

#Region "Gestion fichier"
    ''' <summary>
    ''' Reads a "|"-delimited text file into ListView1, one row per line. Returns True only when no
    ''' exception occurs. Any exception goes to the empty Catch, so the function keeps its default
    ''' False and the rows added so far stay. The loaders below also show the exception's message.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            ' An empty path falls back to textfile1. Len returns 0 for Nothing, so a Nothing path
            ' falls back as well.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so every line is split on "|" whatever
            ' value the caller passes.
            sSeperator = "|"
            ' The reader is opened before the Exists test. A missing or locked file therefore
            ' makes this constructor throw, and control jumps to the Catch with the result still
            ' False. A relative path, such as the default, is resolved against the process's
            ' current directory.
            srFile = New StreamReader(sPath)

            ' The view settings are applied only when the file is present. Details view is what
            ' shows subitems as columns, and subitems appear only under columns the ListView
            ' already defines.
            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView1
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                ' Do...Loop Until runs the body once before testing. ReadLine returns Nothing at
                ' end of file, and the If inside keeps that final Nothing from being split.
                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ' Split on "|" keeps empty fields. For example, "3,5|Vrai|" gives three
                        ' strings, the last one empty. An empty line gives one empty string and
                        ' still adds a row.
                        ArrItems = strInput.Split(sSeperator)
                        ' The ListViewItem(String()) constructor makes the first string the item
                        ' text and the remaining strings its subitems.
                        lvItem = New ListViewItem(ArrItems)
                        ' Rows are appended and the list is never cleared first, so calling a
                        ' loader twice on the same list doubles its rows.
                        Me.ListView1.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView = True

        Catch excp
        End Try
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but for ListView2 with textfile2 as the fallback path.
    ''' Unlike the first loader, its Catch shows the exception message and then returns False.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            ' Only an empty or Nothing path uses textfile2. Load always passes a full path, so the
            ' Optional default is not used on that call.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView2
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView2.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView2 = True

        Catch excp
            ' The message box blocks until the user dismisses it. Because Load calls the loaders
            ' one after another, each failing file shows its own box before the form appears.
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView3 from the given path, or from textfile3 if the path is empty, and reports
    ''' failures with a message box.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            ' For ListView3, the file must reach at least six lines, because Load reads Items(5)
            ' right after this call.
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView3
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView3.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView3 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads ListView4 from the given path or from textfile4. It matches Fill_TreeView2 except for
    ''' the target list and the fallback field.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView4
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView4.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView4 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView5. Load then takes the row at index i from this list as QuestionAddition.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView5
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ' A value with a decimal comma, such as 2,5, stays in one field, because
                        ' only "|" separates fields.
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView5.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView5 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView6. Load then takes the row at index y from this list as QuestionAdditionN3.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView6
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView6.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView6 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView7. Load then takes the row at index z from this list as
    ''' QuestionMultiplication.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView7
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView7.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView7 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView8. Load then takes the row at index k from this list as
    ''' QuestionMultiplicationN3.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView8
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView8.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView8 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView9. Load then takes the row at index x from this list as QuestionSoustraction.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView9
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView9.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView9 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView10. Load then takes the row at index p from this list as
    ''' QuestionSoustractionN3.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView10
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView10.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView10 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView11. Load then takes the row at index m from this list as QuestionDivision.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView11
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView11.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            ' True here means the reader opened and reading reached end of file without an
            ' exception. Rows added before a failure stay in the list either way.
            Fill_TreeView11 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView12. Load then takes the row at index n from this list as QuestionDivisionN3.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView12
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView12.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView12 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView13. Load then takes the row at index o from this list as
    ''' QuestionNombreDecimal.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView13
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView13.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView13 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView14 from the given path, or from textfile14 if the path is empty. Load reads no
    ''' row from this list.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView14
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView14.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView14 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView15 from the given path, or from textfile15 if the path is empty. Load reads no
    ''' row from this list.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView15
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView15.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView15 = True

        Catch excp
            MessageBox.Show(excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView16. Load then takes the row at index u from this list as Nom.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim ArrItems() As String
        Dim ArrNodes As New ArrayList
        Dim blnInit As Boolean = False
        Dim lvItem As ListViewItem
        Dim srFile As StreamReader
        Dim strInput As String
        Dim excp As Exception

        Try
            strInput = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            srFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                With Me.ListView16
                    .View = View.Details

                    .GridLines = True
                    .FullRowSelect = True

                End With

                Do
                    strInput = srFile.ReadLine

                    If Not strInput Is Nothing Then
                        ArrItems = strInput.Split(sSeperator)
                        lvItem = New ListViewItem(ArrItems)
                        Me.ListView16.Items.Add(lvItem)
                    End If

                Loop Until strInput Is Nothing
                srFile.Close()
            End If

            Fill_TreeView16 = True

        Catch excp
            ' After the message the function returns False. Load ignores every loader's return
            ' value and carries on with the next call.
            MessageBox.Show(excp.Message)
        End Try
    End Function
#End Region

#End Region

End Class
