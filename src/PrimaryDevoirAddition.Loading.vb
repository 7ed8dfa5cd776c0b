' Loads the form's tables from pipe-delimited text files under the folder held in chemin when the
' form opens, then sets the starting state of the exercise controls. Each Fill_TreeViewN loader
' opens one file, reads it line by line, splits each line on '|' and appends a row to its own
' ListView, returning True only when no exception was raised. Load calls the loaders in a fixed
' order. Only the Matiere.txt loader's result is checked, and its failure closes the form. After
' loading, Load reads first rows and indexed rows from the filled lists, so all loaders must run
' before those lines.
Imports System.IO
Imports System.IO.StreamReader
Partial Public Class PrimaryDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column headers and ListViews declared WithEvents, so Handles clauses elsewhere in the class
    ''' can attach to their events.
    ''' </summary>
    Friend WithEvents ColumnHeader260 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView21 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader261 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader262 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader263 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader264 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader265 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader266 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader267 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader268 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader269 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader270 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader271 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader272 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader273 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView22 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader274 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader275 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader276 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader277 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader278 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader279 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader280 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader281 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader282 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader283 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader284 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader285 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader286 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView23 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader287 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader288 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader289 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader290 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader291 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader292 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader293 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader294 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader295 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader296 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader297 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader298 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader299 As System.Windows.Forms.ColumnHeader

    Private Sub PrimaryDevoirAddition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the caption to the assembly name. The same assignment is repeated between each
        ' loader call below.
        Me.Text = My.Application.Info.AssemblyName
        ' The result is ignored. A missing or unreadable GestionDevoirPrimaire.txt leaves
        ' ListView1 empty and loading continues.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' This is the only loader whose result is tested. Closing and returning here skips every
        ' later loader and all the control setup, so the row-0 read of ListView2 below is not
        ' reached after a read failure.
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt") Then
            Me.Close()
            Return
        End If
        Me.Text = My.Application.Info.AssemblyName
        ' The remaining calls ignore their return values. Each shown loader fills the ListView
        ' with its own number from the named file.
        Call Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionAddition.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionAdditionN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")


        ' Offers three level choices, added as the strings 1, 2 and 3.
        NiveauFait.Items.Add("1")
        NiveauFait.Items.Add("2")
        NiveauFait.Items.Add("3")
        ' Result feedback (images, texts, timer) starts hidden and the operation and answer
        ' controls start disabled. Of these controls, only masquer is made visible here.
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
        ' Date.Now is turned into text by the implicit conversion, so the shown format follows the
        ' current culture.
        DateDuJour.Text = Date.Now
        ' Copies the text currently in the Login control of the Identification form's default
        ' instance.
        NomUtilisateur.Text = Identification.Login.Text
        ' Precondition: Matiere.txt and Lecon.txt each produced at least one row. Reading Items(0)
        ' of an empty ListView raises ArgumentOutOfRangeException. SubItems(0) is the first '|'
        ' field of the file's first line.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(0).Text
        ' i, y, z, k, x, p, m, n and u are indices held outside this method. Each must be below
        ' its ListView's row count at this point or Items(...) throws. The assigned values are
        ' ListViewItem references, not copies of the text.
        PrimaryQuestionAddition = ListView5.Items(i)
        PrimaryQuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        Nom = ListView16.Items(u)


    End Sub
    ''' <summary>
    ''' Reads a '|'-separated text file into ListView1, one row per line, and returns True unless an
    ''' exception occurs. Errors are swallowed, so a False result is the only sign of failure.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                             Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstvItem As ListViewItem
        Dim sr As StreamReader
        Dim strFile As String
        Dim arrFiles As New Collections.ArrayList
        Dim strData() As String
        Dim bResult As Boolean = False

        Try
            strFile = ""

            ' An empty path falls back to textfile1. Load always passes a full path, so the
            ' Optional default path is not used from Load.
            If Len(sPath) = 0 Then
                sPath = textfile1

            End If

            ' The separator argument is always overwritten with '|', so a caller cannot choose
            ' another. The later CType to Char takes only its first character.
            sSeperator = "|"

            ' The reader is opened before the Exists test. A missing file throws here, the Catch
            ' leaves bResult False, and the Exists branch runs only after a successful open.
            sr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ' Details view is needed for the split fields to appear as columns, with grid
                ' lines and whole-row selection.
                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    ' ReadLine returns Nothing at end of file. That value both skips the add and
                    ' ends the loop, so the last real line is still added.
                    strFile = sr.ReadLine()
                    If Not strFile Is Nothing Then
                        ' The line a|b|c yields {"a","b","c"}. ListViewItem takes "a" as the row
                        ' text (SubItems(0)) and b and c as further subitems. An empty line yields
                        ' one empty field and still adds a blank row. Rows are appended and never
                        ' cleared, so a second call duplicates them.
                        strData = strFile.Split(CType(sSeperator, Char))
                        lstvItem = New ListViewItem(strData)
                        ListView1.Items.Add(lstvItem)
                    End If
                Loop While Not strFile Is Nothing
                ' The reader is closed only on this path, after the whole file has been read.
                sr.Close()
            End If
            ' True means no exception was raised, which includes a file that opened but held no
            ' lines.
            bResult = True
        Catch ex As Exception

        End Try
        Return bResult

    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView2 and falls back to textfile2 for an empty path.
    ''' A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                             Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstvItem As ListViewItem
        Dim sr As StreamReader
        Dim strFile As String
        Dim arrFiles As New Collections.ArrayList
        Dim strData() As String
        Dim bResult As Boolean = False

        Try
            strFile = ""

            If Len(sPath) = 0 Then
                ' An empty path falls back to textfile2 rather than textfile1.
                sPath = textfile2

            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    strFile = sr.ReadLine()
                    If Not strFile Is Nothing Then
                        strData = strFile.Split(CType(sSeperator, Char))
                        lstvItem = New ListViewItem(strData)
                        ListView2.Items.Add(lstvItem)
                    End If
                Loop While Not strFile Is Nothing
                sr.Close()
            End If
            bResult = True
        Catch ex As Exception
            ' The message shows before Load closes the form, because this loader's False return is
            ' the one Load acts on.
            MessageBox.Show(ex.Message)
        End Try
        Return bResult


    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView3, whose first row Load copies into
    ''' LessonFait, and falls back to textfile3 on an empty path. Errors are swallowed and only the
    ''' False result reports them.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstvItem As ListViewItem
        Dim sr As StreamReader
        Dim strFile As String
        Dim arrFiles As New Collections.ArrayList
        Dim strData() As String
        Dim bResult As Boolean = False

        Try
            strFile = ""

            If Len(sPath) = 0 Then
                sPath = textfile3

            End If

            sSeperator = "|"

            ' As in Fill_TreeView, opening a missing Lecon.txt throws here and the method returns
            ' False.
            sr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    strFile = sr.ReadLine()
                    If Not strFile Is Nothing Then
                        strData = strFile.Split(CType(sSeperator, Char))
                        lstvItem = New ListViewItem(strData)
                        ListView3.Items.Add(lstvItem)
                    End If
                Loop While Not strFile Is Nothing
                sr.Close()
            End If
            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView4 and falls back to textfile4 on an
    ''' empty path. Errors are swallowed silently.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstvItem As ListViewItem
        Dim sr As StreamReader
        Dim strFile As String
        Dim arrFiles As New Collections.ArrayList
        Dim strData() As String
        Dim bResult As Boolean = False

        Try
            strFile = ""

            If Len(sPath) = 0 Then
                sPath = textfile4

            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    strFile = sr.ReadLine()
                    If Not strFile Is Nothing Then
                        strData = strFile.Split(CType(sSeperator, Char))
                        lstvItem = New ListViewItem(strData)
                        ListView4.Items.Add(lstvItem)
                    End If
                Loop While Not strFile Is Nothing
                sr.Close()
            End If
            bResult = True
        Catch ex As Exception

        End Try
        Return bResult

    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView5 and falls back to textfile5. Load
    ''' later reads row i of ListView5, so the file must contain more than i lines.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                        Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstvItem As ListViewItem
        Dim sr As StreamReader
        Dim strFile As String
        Dim arrFiles As New Collections.ArrayList
        Dim strData() As String
        Dim bResult As Boolean = False

        Try
            strFile = ""

            If Len(sPath) = 0 Then
                sPath = textfile5

            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    strFile = sr.ReadLine()
                    If Not strFile Is Nothing Then
                        strData = strFile.Split(CType(sSeperator, Char))
                        lstvItem = New ListViewItem(strData)
                        ListView5.Items.Add(lstvItem)
                    End If
                Loop While Not strFile Is Nothing
                sr.Close()
            End If
            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView6 and falls back to textfile6. Load
    ''' later reads row y of ListView6, so the file must contain more than y lines.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim lstvItem As ListViewItem
        Dim sr As StreamReader
        Dim strFile As String
        Dim arrFiles As New Collections.ArrayList
        Dim strData() As String
        Dim bResult As Boolean = False

        Try
            strFile = ""

            If Len(sPath) = 0 Then
                sPath = textfile6

            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                With ListView6
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    strFile = sr.ReadLine()
                    If Not strFile Is Nothing Then
                        strData = strFile.Split(CType(sSeperator, Char))
                        lstvItem = New ListViewItem(strData)
                        ListView6.Items.Add(lstvItem)
                    End If
                Loop While Not strFile Is Nothing
                sr.Close()
            End If
            ' Reached only when no exception occurred, including when the file had no lines.
            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
End Class
