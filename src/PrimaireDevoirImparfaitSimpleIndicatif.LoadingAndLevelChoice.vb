' Loads a French verb exercise from five pipe-separated text files into five list views, then sets
' up one question each time a level is picked. The Load handler fills ListView1 to ListView5
' first, because every later step reads fixed rows and columns from them. Picking a level chooses
' a random row of ListView5, joins its prompt fields into OperationFait, puts the expected answer
' in Tampon1Ok, starts Timer1 and locks the level list. The field i is shared by both handlers and
' holds the row index of the current question.
Imports System.IO
Partial Public Class PrimaireDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Row index into ListView5 of the current question; it starts at 0, so Load shows the first
    ''' question line until a level is chosen.
    ''' </summary>
    Private i As Integer

    ''' <summary>
    ''' Reads all five files before touching any list, then hides the result pictures and texts,
    ''' shows the masquer box and disables the buttons and answer box until a level is chosen.
    ''' </summary>
    Private Sub PrimaireDevoirImparfaitSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each path is built on chemin. The Boolean results are ignored, so a missing file just
        ' leaves its list empty, and the fixed indexes read below then throw.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionImparfaitSimpleIndicatif.txt", "|")
        ' The order of these five entries is what SelectedIndex 0 to 4 means in
        ' Niveau_SelectedIndexChanged, so reordering them changes which columns each level reads.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")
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
        ' Date.Now is turned into text with the current culture's date and time format.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt needs at least two lines. Lecon.txt needs at least nine lines, and its ninth
        ' line needs at least two fields, or these Items and SubItems lookups throw.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(8).SubItems(1).Text
        ' i is still 0 here, so this takes the first question line and needs
        ' QuestionImparfaitSimpleIndicatif.txt to have at least one line.
        QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
    End Sub
    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line, after switching the list to
    ''' Details view with grid lines and full-row selection. Returns True only if the whole read
    ''' finishes without an exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim sResult As Boolean
        Dim objFilenames As ArrayList
        Dim line As String, parts As String()
        Dim Objreader As StreamReader
        Dim objlistViewIt As ListViewItem
        Dim ex As Exception

        objFilenames = New ArrayList
        sResult = False


        Try
            line = ""

            ' Len of Nothing is also 0, so an empty or Nothing path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is replaced here, so every caller gets the pipe character
            ' whatever it passes.
            sSeperator = "|"
            ' A missing file makes this constructor throw before File.Exists is reached, and the
            ' empty Catch turns that into a False result with nothing added.
            Objreader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                Me.ListView1.View = View.Details

                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True

                ' The body runs at least once. On an empty file, the first ReadLine returns
                ' Nothing, so no row is added and the loop ends.
                Do
                    line = Objreader.ReadLine()
                    If Not line Is Nothing Then
                        ' For the line "a|b|c", parts is {"a","b","c"}. The ListViewItem takes "a"
                        ' as its text (SubItems(0)) and "b" and "c" as SubItems(1) and
                        ' SubItems(2). An empty line still adds one row with empty text.
                        parts = line.Split(sSeperator)
                        objlistViewIt = New ListViewItem(parts)
                        ' Rows are appended and never cleared, so a second call on the same list
                        ' would duplicate every row.
                        Me.ListView1.Items.Add(objlistViewIt)
                    End If
                Loop While Not line Is Nothing

                Objreader.Close()
            End If

            sResult = True
        Catch ex
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Works the same way as Fill_TreeView, but fills ListView2 and falls back to textfile2 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sResult As Boolean
        Dim objFilenames As ArrayList
        Dim line As String, parts As String()
        Dim Objreader As StreamReader
        Dim objlistViewIt As ListViewItem
        Dim ex As Exception

        objFilenames = New ArrayList
        sResult = False


        Try
            line = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            Objreader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                Me.ListView2.View = View.Details

                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True

                Do
                    line = Objreader.ReadLine()
                    If Not line Is Nothing Then
                        parts = line.Split(sSeperator)
                        objlistViewIt = New ListViewItem(parts)
                        Me.ListView2.Items.Add(objlistViewIt)
                    End If
                Loop While Not line Is Nothing

                Objreader.Close()
            End If

            sResult = True
        Catch ex
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Works the same way as Fill_TreeView, but fills ListView3 and falls back to textfile3 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sResult As Boolean
        Dim objFilenames As ArrayList
        Dim line As String, parts As String()
        Dim Objreader As StreamReader
        Dim objlistViewIt As ListViewItem
        Dim ex As Exception

        objFilenames = New ArrayList
        sResult = False


        Try
            line = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            Objreader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                Me.ListView3.View = View.Details

                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True

                Do
                    line = Objreader.ReadLine()
                    If Not line Is Nothing Then
                        parts = line.Split(sSeperator)
                        objlistViewIt = New ListViewItem(parts)
                        Me.ListView3.Items.Add(objlistViewIt)
                    End If
                Loop While Not line Is Nothing

                Objreader.Close()
            End If

            sResult = True
        Catch ex
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Works the same way as Fill_TreeView, but fills ListView4 and falls back to textfile4. Only
    ''' its first row's third field is read later, as the Chrono start value.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sResult As Boolean
        Dim objFilenames As ArrayList
        Dim line As String, parts As String()
        Dim Objreader As StreamReader
        Dim objlistViewIt As ListViewItem
        Dim ex As Exception

        objFilenames = New ArrayList
        sResult = False


        Try
            line = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            Objreader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                Me.ListView4.View = View.Details

                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True

                Do
                    line = Objreader.ReadLine()
                    If Not line Is Nothing Then
                        parts = line.Split(sSeperator)
                        objlistViewIt = New ListViewItem(parts)
                        Me.ListView4.Items.Add(objlistViewIt)
                    End If
                Loop While Not line Is Nothing

                Objreader.Close()
            End If

            sResult = True
        Catch ex
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Works the same way as Fill_TreeView, but fills ListView5 with the question lines and falls
    ''' back to textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sResult As Boolean
        Dim objFilenames As ArrayList
        Dim line As String, parts As String()
        Dim Objreader As StreamReader
        Dim objlistViewIt As ListViewItem
        Dim ex As Exception

        objFilenames = New ArrayList
        sResult = False


        Try
            line = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            Objreader = New StreamReader(sPath)
            If File.Exists(sPath) Then

                Me.ListView5.View = View.Details

                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True

                Do
                    line = Objreader.ReadLine()
                    If Not line Is Nothing Then
                        parts = line.Split(sSeperator)
                        objlistViewIt = New ListViewItem(parts)
                        Me.ListView5.Items.Add(objlistViewIt)
                    End If
                Loop While Not line Is Nothing

                Objreader.Close()
            End If

            sResult = True
        Catch ex
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Each level reads its own group of four columns from one randomly chosen question line:
    ''' column 0 plus 1 to 3 with answer 4, then 5 to 8, 9 to 12, 13 to 16 and 17 to 20. The blocks
    ''' are separate Ifs, but only the one matching SelectedIndex runs, and SelectedIndex -1 runs
    ''' none.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object,
                                            ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        ' Used only by level 0, as the factor that makes Nombre1 a whole multiple of Nombre2.
        Dim Multiple As Integer

        ' Level 0 is the only branch that does not set BtnOperation and BtnReponse to Visible.
        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' The countdown start value is the third field of the first line of
            ' OptionResultat.txt, so that line needs at least three fields.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so each level pick gives a different
            ' sequence.
            Randomize()
            ' Rnd is in [0,1), so Multiple is 0 to 19. If Rnd returns 0.5, Multiple is 10.
            Multiple = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre2 is 1 to 100. If the next Rnd is 0.37, Nombre2 is Int(37) + 1 = 38, and with
            ' Multiple 10, Nombre1 is 380. A Multiple of 0 gives Nombre1 = 0.
            Nombre1.Text = CDbl(Nombre2.Text) * Multiple

            ' The pick covers indexes 0 to Count-1. With 10 question lines, i = Int(10 * Rnd())
            ' gives 0 to 9. An empty file gives i = 0, and Items(0) throws.
            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)

            ' The prompt joins field 0 with fields 1 to 3 with no separator, so any spacing must
            ' already be inside the file's fields. For "Je|..|ét|ais|ais" the prompt would be
            ' "Je..étais".
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text() +
                                 QuestionImparfaitSimpleIndicatif.SubItems(1).Text() +
                                 QuestionImparfaitSimpleIndicatif.SubItems(2).Text() +
                                 QuestionImparfaitSimpleIndicatif.SubItems(3).Text()


            ' The expected answer for this level is column 4 of the same line, kept in Tampon1Ok
            ' for comparison with what is typed into Reponse.
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(4).Text()


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling the level list stops a second pick from replacing the question and
            ' restarting the timer while an answer is pending.
            NiveauFait.Enabled = False

            Reste.Visible = False

            ' Clears the previous answer and correction, so nothing from an earlier question is
            ' left on screen.
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 1 reads columns 5 to 7 for the prompt and column 8 for the answer.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' At this level and above, Nombre1 is 0 to 9999, drawn separately from Nombre2 (1 to
            ' 100).
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text() +
                                 QuestionImparfaitSimpleIndicatif.SubItems(5).Text() +
                                 QuestionImparfaitSimpleIndicatif.SubItems(6).Text() +
                                 QuestionImparfaitSimpleIndicatif.SubItems(7).Text()


            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(8).Text()

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables the Reste box. Every other branch hides it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 2 reads columns 9 to 11 for the prompt and column 12 for the answer.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(9).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(10).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(11).Text()


            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(12).Text()

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 3 reads columns 13 to 15 for the prompt and column 16 for the answer.
        If NiveauFait.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)


            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(13).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(14).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(15).Text()


            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(16).Text()

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 4 reads columns 17 to 19 for the prompt and column 20 for the answer, so every
        ' question line needs at least 21 pipe-separated fields, or SubItems throws for this
        ' level.
        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)


            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(17).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(18).Text() +
                       QuestionImparfaitSimpleIndicatif.SubItems(19).Text()

            ' Tampon1Ok keeps only the answer of the last pick, because each pick overwrites it.
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(20).Text()

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False


            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

    End Sub
End Class
