' Loads the form by reading seventeen pipe-separated text files under the folder held in chemin,
' each into its own numbered list view. It then fills the NiveauFait combo, sets the starting
' visibility and enabled state of the answer controls, and copies the date, the login text, a
' subject and a lesson into labels. Each Fill_TreeViewN function works the same way: it opens its
' file, splits every line on "|" and adds one ListViewItem per line to ListViewN, returning True
' only when nothing in its Try threw. Load calls the functions in number order, and only the fifth
' result can stop it. The labels set at the end read rows of ListView2, ListView3 and ListView5,
' so those lists must be filled before that point.
Imports WMPLib
Imports System.IO
Imports System.Data.OleDb
Partial Public Class PrimaryDevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    Private Sub PrimaryDevoirOrthographeAdverbe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Titles the window with the assembly name from the application info; each later
        ' assignment between the loads writes this same value again.
        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill call appends to its list and returns False on any read error. The result is
        ' not checked here, so a file that cannot be read leaves its list empty or partly filled,
        ' and the form still opens; but the form reads rows of QuestionLettreMot.txt, so it closes
        ' when that file cannot be read.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt goes into ListView2, whose second row later supplies the subject label.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt goes into ListView3, whose second row later supplies the lesson label through
        ' its second field.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' When Fill_TreeView5 fails it has already shown the exception message. Close is then
        ' requested, and Exit Sub skips the rest of this handler, so the files after
        ' QuestionLettreMot.txt are not read and none of the controls below are set up.
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\Question.txt", "|")
        ' Fill the combo box to choose which part the child does
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")
        ' Starting state: the hit and miss images and texts, the chrono, the time-up marker and
        ' Reste are hidden, masquer is shown, and the operation button, the answer button and the
        ' answer box are disabled.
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
        Reste.Visible = False
        ' The Date is turned into text by implicit conversion, which formats both date and time
        ' using the current culture.
        DateDuJour.Text = Date.Now
        ' Copies the Text of the Login control on Identification as it is when this form loads;
        ' later edits there do not reach this label.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items(1) is the second row, so Matiere.txt must have at least two lines or this indexer
        ' throws and the remaining lines of Load do not run. SubItems(0) is the row's first field,
        ' the same string as the item's Text, so for a second line "A|B" the label shows "A".
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' This is also the second row, but SubItems(1) is its second field, so for a second line
        ' "A|B" the label shows "B". A second line of Lecon.txt with no pipe yields a one-field
        ' item, and this index then throws.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text
        ' Picks the row of ListView5 at whatever index i holds when Load runs. With i at 0 that is
        ' the first line of QuestionLettreMot.txt, and an empty file or an i outside 0 to Count-1
        ' makes the indexer throw.
        QuestionLettreMot = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads the file at sPath line by line into ListView1, one item per line with its fields split
    ''' on the pipe. It returns True once the whole read ends without an exception. Rows are never
    ''' cleared first, so a second call would duplicate every row. Load passes
    ''' GestionDevoirPrimaire.txt under chemin, so the default path is used only when a caller omits
    ''' the argument.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            ' An empty path falls back to textfile1, and because Len returns 0 for Nothing, a
            ' Nothing argument takes the same fallback.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Rows are always split on "|", whatever separator the caller passes.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file or folder throws
            ' here, lands in the Catch, and the function returns False without touching ListView1.
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            ' This line is reached only when the constructor above succeeded in opening the file.
            If System.IO.File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection shows each field in its own
                ' column and highlights the whole row when one cell is clicked.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at the end of the file, which both skips the add
                    ' below and ends the loop. A blank line returns "" instead and still produces
                    ' an item with empty text.
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        ' For example, "a|b|c" splits into three fields, a line with no pipe gives
                        ' one field, and "a||c" keeps an empty middle field, so rows may carry
                        ' different numbers of columns.
                        aryValues = sTempItem.Split(CChar(sSeperator))
                        ' The first string becomes the item's Text, which is also SubItems(0), and
                        ' the rest follow as SubItems 1, 2 and so on, so "a|b|c" gives Text "a"
                        ' and SubItems(2) "c".
                        oListItem = New ListViewItem(aryValues)
                        ListView1.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                ' The Close runs inside the If, after the last line has been read.
                myStreamReader.Close()
            End If
            ' This is set after the read completes, including for an empty file, which returns
            ' True with no rows added.
            bOk = True
        Catch excp As Exception
        End Try
        ' False means only that something in the Try threw; the exception is dropped, so a caller
        ' cannot tell a missing file from a read error.
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading as Fill_TreeView, but into ListView2 with textfile2 as the empty-path
    ''' fallback. Load passes Matiere.txt, and it later indexes the second row of this list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            ' Same fallback rule as before: an empty or Nothing path is replaced by textfile2.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView2.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView3 with textfile3 as the fallback. Load passes Lecon.txt,
    ''' and the lesson label needs that file's second line to hold at least two fields.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView3.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView4 with textfile4 as the fallback. Load passes
    ''' OptionResultat.txt and ignores the returned value.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView4.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same steps into ListView5 with textfile5 as the fallback, but its Catch shows the
    ''' exception message before returning False. This is the only result Load acts on: it closes
    ''' the form when the result is False.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            ' A missing QuestionLettreMot.txt throws here, so the message box below is what the
            ' user sees before the form closes.
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ' The rows added here are the ones Load later selects by index i into
                        ' QuestionLettreMot.
                        ListView5.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
            ' MessageBox.Show is modal, so Load waits here until the user dismisses the message
            ' and only then requests the close.
            MessageBox.Show(excp.Message)
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView6 with textfile6 as the fallback. Load passes
    ''' QuestionArticleGenre.txt, and a failure here returns False with no message.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            ' As in every Fill function here, the reader is opened before File.Exists, so a
            ' missing file ends in the Catch rather than skipping the If.
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView6.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView7 with textfile7 as the fallback. Load passes
    ''' QuestionAntoSynoHomo.txt.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ' The field count of each row follows its own line, so a line with fewer
                        ' pipes gives a row with fewer subitems.
                        ListView7.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView8 with textfile8 as the fallback. Load passes
    ''' QuestionPresentFuturImparfait.txt.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            ' Any sSeperator argument was already replaced on the line above, so this file is
            ' always split on "|".
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView8.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView9 with textfile9 as the fallback. Load passes
    ''' QuestionPasseSimpleComposePlusque.txt.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView9.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView10 with textfile10 as the fallback. Load passes
    ''' QuestionPronom.txt.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            ' An exception thrown while reading, after this point, also leads to False, though
            ' rows added before it stay in ListView10.
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView10.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView11 with textfile11 as the fallback. Load passes
    ''' QuestionAccord.txt.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView11.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView12 with textfile12 as the fallback. Load passes
    ''' QuestionAnalyseGrammaticale.txt.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            ' Reading uses the StreamReader default encoding detection, so the file's byte-order
            ' mark, if any, decides how accented letters are decoded.
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView12.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView13 with textfile13 as the fallback. Load passes
    ''' QuestionOrthographeAdverbe.txt.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView13.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView14 with textfile14 as the fallback. Load passes
    ''' QuestionVerbe.txt.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView14.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView15 with textfile15 as the fallback. Load passes
    ''' QuestionAdjectifs.txt.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView15.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView16 with textfile16 as the fallback. Load passes Nom.txt.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ListView16.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        Return bOk
    End Function
    ''' <summary>
    ''' Does the same reading into ListView17 with textfile17 as the fallback. Load passes
    ''' Question.txt, the last file it reads before setting up the controls.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryValues() As String
        Dim colList As ArrayList = New ArrayList()
        Dim bOk As Boolean = False

        Try
            Dim sTempItem As String = ""
            Dim oListItem As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile17
            sSeperator = "|"
            Dim myStreamReader As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    sTempItem = myStreamReader.ReadLine()
                    If Not (sTempItem Is Nothing) Then

                        aryValues = sTempItem.Split(CChar(sSeperator))
                        oListItem = New ListViewItem(aryValues)
                        ' Each row is added on its own as it is read, so the list repaints per
                        ' line rather than once for the whole file.
                        ListView17.Items.Add(oListItem)
                    End If
                Loop While Not (sTempItem Is Nothing)
                myStreamReader.Close()
            End If
            bOk = True
        Catch excp As Exception
        End Try
        ' As in every Fill function but the fifth, a failure here returns False silently, and Load
        ' continues to the combo and label setup.
        Return bOk
    End Function

End Class
