' Fills a set of list views from pipe-separated text files under
' chemin\SYVEBEX\Questionnaire\Devoir when the form loads, then prepares the form: operation
' choices, hidden result and timer controls, disabled answer controls, and the user name and date.
' Each Fill_TreeView function works the same way on its own numbered ListView: it opens the file,
' turns each line into a row whose columns are the line's pipe-separated fields, and returns True
' unless an exception occurs. Load must run the fills first, because its last steps copy given
' rows of ListView2, ListView3, ListView13 and ListView15 into MatiereFait, LessonFait,
' QuestionChamp and Nom. The lists are shared form state, and rows are only ever appended to them.
Imports System.IO

Partial Public Class C1DevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so that handlers can attach to their events with Handles
    ''' clauses, in the same way that Load attaches to MyBase.Load.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' NiveauFait receives its three operation types in Load, in a fixed order.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    ''' <summary>
    ''' MatiereFait and LessonFait get their starting text at the end of Load, from ListView2 row 0
    ''' and ListView3 row 7.
    ''' </summary>
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 to ListView16 each receive the rows of one text file from the Fill_TreeView
    ''' function with the same number; ListView1 is filled by Fill_TreeView.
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

    'Identification utilisateur'
    Dim o As Integer
    ''' <summary>
    ''' r selects the row of ListView15 that is stored in Nom at load, and o does the same for
    ''' ListView13 and QuestionChamp. Both start at 0 and nothing here assigns them, so the first
    ''' row of each file is used unless they are set before Load runs.
    ''' </summary>
    Dim r As Integer

    'Langue'
    'Maths'

    Private Sub C1DevoirCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is the assembly name; it is set to the same value again after each fill call
        ' below.
        Me.Text = My.Application.Info.AssemblyName

        ' Every list is filled before the indexing at the end of this method. A Fill function whose
        ' list is used shows its error in a message and goes on; the indexing at the end skips a
        ' list that is too short.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Matiere.txt feeds ListView2. The first field of its first line becomes the subject shown
        ' in MatiereFait at the end of Load.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Lecon.txt feeds ListView3. Its eighth line (index 7) supplies LessonFait, so the file
        ' needs at least eight lines for a lesson to be preselected.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' OptionResultat.txt goes to ListView4; nothing later in Load reads that list.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' The Boolean results of the fill calls are not checked, so a failure shows only through a
        ' message box or an empty list. The shape question files from here through
        ' QuestionCylindre.txt fill ListView5 to ListView12, and their fills report nothing when a
        ' file cannot be read.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' QuestionChamp.txt fills ListView13, whose row o is later stored in QuestionChamp. This
        ' fill shows a message box if reading fails.
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' QuestionCommerce.txt fills ListView14 silently; a missing file leaves the list empty
        ' with no message.
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Nom.txt fills ListView15, whose row r becomes Nom at the end of Load.
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        'Choix du type operation'
        NiveauFait.Items.Add("Périmètre")
        ' The items are added in this order, so SelectedIndex 0 is perimeter, 1 is surface or area
        ' and 2 is side length. The second entry keeps its trailing space, which any comparison on
        ' NiveauFait.Text must match.
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Calcul du Côté")

        'Invisible au démarrage page'
        ImageRater.Visible = False
        ' The result pictures, their captions, the timer box and the time-up label all start
        ' hidden; among these controls, masquer is set visible.
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        'on n'accède pas aux bouttons'
        BtnOperation.Enabled = False
        ' The operation and answer controls start disabled and Reponse2 starts hidden, so no
        ' answer can be typed or submitted while these settings hold.
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False
        'Contenu Identification de l'utilisateur"Nom, Prénom, Date du Jour"'
        DateDuJour.Text = System.DateTime.Now()
        ' The date label received DateTime.Now converted to text in the current culture's format.
        ' The user label copies the Login text from Identification once, when this form loads, so
        ' later changes there do not appear here.
        NomUtilisateur.Text = Identification.Login.Text

        'Contenu Identification et Programmes de cette utilisatrice"GS"'
        If ListView2.Items.Count > 0 Then MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Each guard compares the count with the index it is about to read: item 7 needs a count
        ' of 8 or more, so with seven lines LessonFait is left as it was. SubItems(0) is the
        ' item's own text, which is the first pipe-separated field of the line.
        If ListView3.Items.Count > 7 Then LessonFait.Text = ListView3.Items(7).SubItems(0).Text

        ' With o and r at 0, these take the first row of each list, and the whole ListViewItem is
        ' assigned with all its fields, not just its text. With an empty file the guard fails and
        ' the target keeps its previous value.
        If ListView13.Items.Count > o Then QuestionChamp = ListView13.Items(o)
        If ListView15.Items.Count > r Then Nom = ListView15.Items(r)

    End Sub

    ''' <summary>
    ''' Reads each line of the file into ListView1, following the steps that every fill below
    ''' repeats. On failure it shows no message and returns False; Load does not read ListView1
    ''' afterwards.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            ' An empty path falls back to the textfile1 field. Load always passes a full path, so
            ' the fallback and the optional default apply only when the function is called without
            ' one.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator is passed, it is overwritten with a pipe here, so the parameter
            ' has no effect.
            sSeperator = "|"
            ' The reader is opened before the existence check. A missing file makes this
            ' constructor throw, control jumps to Catch and the function returns False, so the
            ' File.Exists test is reached only for a file that opened.
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ' Details view, grid lines and full-row selection are applied only when the file
                ' was opened, so a list whose file failed keeps its earlier settings.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing at end of file. The inner test skips that final
                    ' Nothing so no extra row is added, while a blank line in the file still
                    ' becomes a row with empty text.
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        ' For example, the line "Carré|4|16" splits into three fields: the item
                        ' takes "Carré" as its text, shown in the first column, and "4" and "16"
                        ' as subitems 1 and 2. A line with no pipe gives a single field.
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ' Rows are appended to whatever the list already holds, so a second call
                        ' for the same list duplicates every row.
                        ListView1.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            ' bRet becomes True whenever no exception occurred, which includes reading an empty
            ' file and getting an empty list.
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    'Choisir Domaine'
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fills ListView2 with the same steps, falling back to textfile2, but shows any exception
        ' in a message box before returning False. Load relies on this list for MatiereFait.
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView2.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception
            ' Only the exception text is shown, for example a file-not-found message naming the
            ' path, and Load carries on with the next fill afterwards.
            MessageBox.Show(ex.Message)
        End Try

        Return bRet

    End Function
    'Contenu Menu Choisir Leçon 12 Mois'
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fills ListView3 from the lesson file, falling back to textfile3; errors are shown in a
        ' message box and the function returns False.
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ' Row order follows line order, so the row at index 7 that Load reads is
                        ' the file's eighth line, counting blank lines.
                        ListView3.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bRet

    End Function
    'Choix du Niveau d'enseignement'
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fills ListView4 from the result options file, falling back to textfile4; failures are
        ' shown in a message box and the function returns False.
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView4.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bRet

    End Function
    '/***********************************/'
    'Contenu des fichiers QUESTIONS MATHS'
    '/***********************************/'
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' The first of the question fills: it loads ListView5, falling back to textfile5. Its
        ' empty Catch hides any error, so only the False return shows that reading failed.
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView5.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Fills ListView6 the same way, falling back to textfile6. An unreadable file leaves the list
    ''' empty and unformatted, with no message.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView6.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView7, falling back to textfile7, and fails silently like the other shape question
    ''' fills.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView7.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView8, falling back to textfile8. As in every fill, the separator argument is
    ''' replaced by a pipe, so a caller cannot choose another separator.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView8.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView9, falling back to textfile9. Each row has as many columns as its line has
    ''' fields, so lines with different field counts give rows of different widths.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView9.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView10, falling back to textfile10. When the file is missing, the StreamReader
    ''' constructor throws first, so the Details formatting is never applied to this list.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView10.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView11, falling back to textfile11. Len returns 0 for a Nothing path, so a Nothing
    ''' argument also takes the fallback.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView11.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView12, falling back to textfile12, and returns True for an empty file, which
    ''' leaves the list with no rows.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView12.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView13, falling back to textfile13. Unlike the shape question fills, it shows
    ''' errors in a message box, and Load copies its row o into QuestionChamp.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView13.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Fills ListView14, falling back to textfile14; errors are caught with no message and only the
    ''' False return reports them.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView14.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function
    'NOM'
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fills ListView15 from the name file, falling back to textfile15; errors are shown. Load
        ' stores row r of this list in Nom, so the file's first line is the one used while r is 0.
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ListView15.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bRet

    End Function
    'PRENOM'
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fills ListView16 the same way, falling back to textfile16; errors are caught with no
        ' message and the function returns False.
        Dim rgData As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim arrData() As String
        Dim lvi As ListViewItem
        Dim strFileName As String = ""
        Dim sr As StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    strFileName = sr.ReadLine()
                    If Not strFileName Is Nothing Then
                        arrData = strFileName.Split(sSeperator)
                        lvi = New ListViewItem(arrData)

                        ' Each field is kept as text in the row, and no number in the file is
                        ' parsed or checked while reading.
                        ListView16.Items.Add(lvi)

                    End If

                Loop While Not strFileName Is Nothing
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception

        End Try

        Return bRet

    End Function

End Class
