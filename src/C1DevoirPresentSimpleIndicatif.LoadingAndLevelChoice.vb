' Runs a timed present-tense conjugation exercise on a Windows form. On load it reads five
' pipe-delimited text files into ListView1 to ListView5, then fills the subject, lesson, user and
' date labels from fixed rows of those lists. Picking a verb type in NiveauFait starts Timer1,
' puts random numbers in Nombre1 and Nombre2, draws a random line from ListView5, shows its prompt
' in OperationFait and puts the expected answer in Tampon1Ok. The field i and
' QuestionPresentSimpleIndicatif carry the chosen question line, and Load must run first because
' the handler reads rows that only Load adds.
Partial Public Class C1DevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the current question row in ListView5; it is 0 during Load and is overwritten with
    ''' a random row on each level pick.
    ''' </summary>
    Dim i As Integer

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
    ''' <summary>
    ''' ListView1 to ListView5 each receive one data file in Load, and the code reads ListView2 to
    ''' ListView5 by fixed row and column positions, so any change to a file's layout must keep
    ''' those positions.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Loads all five data files before touching any control that depends on them, because the
    ''' label lines and the first question lookup index directly into the filled lists.
    ''' </summary>
    Private Sub C1DevoirPresentSimpleIndicatif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill_TreeView variant returns False on failure, but the result is ignored here, so
        ' a missing file only shows up later as an index error on the lists read below.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentSimpleIndicatif.txt", "|")
        ' Remplir le ComboBox avec les types de verbes
        NiveauFait.Items.Add("Auxiliaire être")
        ' The position of each entry becomes its SelectedIndex, which the handler maps to a block
        ' of question columns, so inserting or reordering entries changes which columns a verb
        ' type reads.
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")

        ' Starts with feedback hidden and answer input locked; masquer stays visible until a level
        ' is chosen.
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
        ' Date.Now is converted to text with the current culture's date and time format.
        DateDuJour.Text = Date.Now
        ' Reads the login text from the Identification form, so that form must still exist when
        ' this one loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' Needs at least two lines in Matiere.txt; the first field of the second line becomes the
        ' subject.
        MatiereFait.Text = ListView2.Items(1).SubItems.Item(0).Text
        ' Needs at least seven lines in Lecon.txt, each with a second field on that line; the
        ' second field of the seventh line becomes the lesson.
        LessonFait.Text = ListView3.Items(6).SubItems.Item(1).Text

        ' i is still 0 here, so this takes the first question line and throws if
        ' QuestionPresentSimpleIndicatif.txt gave no lines.
        QuestionPresentSimpleIndicatif = ListView5.Items.Item(i)
    End Sub

    ''' <summary>
    ''' Reads a file line by line into ListView1, one ListViewItem per line: the first field is the
    ''' item text and the rest are subitems. Returns True only when no exception occurs.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aLine() As String
        Dim FloderList As New ArrayList
        Dim bOK As Boolean = False
        Try
            Dim lvi As ListViewItem
            Dim filx As System.IO.StreamReader
            Dim filereader As String = ""
            ' An empty path falls back to textfile1; the separator argument is then forced to "|"
            ' whatever the caller passed.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' The reader opens before the existence check, so a missing file throws here, the
            ' empty Catch swallows it, the method returns False, and the list stays empty.
            filx = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    filereader = filx.ReadLine
                    If Not filereader Is Nothing Then
                        ' A line "a|b|c" yields three fields: item text "a" and subitems "b" and
                        ' "c"; a line without "|" yields a single field.
                        aLine = filereader.Split(sSeperator)
                        lvi = New ListViewItem(aLine)
                        ListView1.Items.Add(lvi)
                    End If
                Loop While Not filereader Is Nothing
                filx.Close()
            End If
            bOK = True
        Catch ex As Exception
        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView2 with textfile2 as fallback; Load takes the subject from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aLine() As String
        Dim FloderList As New ArrayList
        Dim bOK As Boolean = False
        Try
            Dim lvi As ListViewItem
            Dim filx As System.IO.StreamReader
            Dim filereader As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            filx = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    filereader = filx.ReadLine
                    If Not filereader Is Nothing Then
                        aLine = filereader.Split(sSeperator)
                        lvi = New ListViewItem(aLine)
                        ListView2.Items.Add(lvi)
                    End If
                Loop While Not filereader Is Nothing
                filx.Close()
            End If
            bOK = True
        Catch ex As Exception
        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView3 with textfile3 as fallback; Load takes the lesson from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aLine() As String
        Dim FloderList As New ArrayList
        Dim bOK As Boolean = False
        Try
            Dim lvi As ListViewItem
            Dim filx As System.IO.StreamReader
            Dim filereader As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            filx = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    filereader = filx.ReadLine
                    If Not filereader Is Nothing Then
                        aLine = filereader.Split(sSeperator)
                        lvi = New ListViewItem(aLine)
                        ListView3.Items.Add(lvi)
                    End If
                Loop While Not filereader Is Nothing
                filx.Close()
            End If
            bOK = True
        Catch ex As Exception
        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView4 with textfile4 as fallback; every level branch takes Chrono's
    ''' starting text from the third field of its first line.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aLine() As String
        Dim FloderList As New ArrayList
        Dim bOK As Boolean = False
        Try
            Dim lvi As ListViewItem
            Dim filx As System.IO.StreamReader
            Dim filereader As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            filx = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    filereader = filx.ReadLine
                    If Not filereader Is Nothing Then
                        aLine = filereader.Split(sSeperator)
                        lvi = New ListViewItem(aLine)
                        ListView4.Items.Add(lvi)
                    End If
                Loop While Not filereader Is Nothing
                filx.Close()
            End If
            bOK = True
        Catch ex As Exception
        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView5 with textfile5 as fallback; each line is one question, and the
    ''' level branches read fields up to index 20, so each line needs 21 fields.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aLine() As String
        Dim FloderList As New ArrayList
        Dim bOK As Boolean = False
        Try
            Dim lvi As ListViewItem
            Dim filx As System.IO.StreamReader
            Dim filereader As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            filx = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    filereader = filx.ReadLine
                    If Not filereader Is Nothing Then
                        aLine = filereader.Split(sSeperator)
                        lvi = New ListViewItem(aLine)
                        ListView5.Items.Add(lvi)
                    End If
                Loop While Not filereader Is Nothing
                filx.Close()
            End If
            bOK = True
        Catch ex As Exception
        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Every branch follows the same steps: start Timer1, set Chrono, seed Rnd, draw numbers, pick
    ''' a random question line, build the prompt and answer, then reset feedback and lock
    ''' NiveauFait. For SelectedIndex n, the prompt is field 0 plus fields 4n+1 to 4n+3, and the
    ''' answer is field 4n+4. A SelectedIndex of -1 matches no branch and changes nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono is filled before it is made visible; the same ListView4 cell serves every
            ' level.
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Dim Nbre As Integer
            ' Randomize seeds Rnd from the system timer, so each pick gives a different sequence.
            Randomize()
            ' Restreindre les valeurs à 20 au max
            Nbre = Int(20 * (Rnd() + 0))
            ' Nombre aléatoire dans une fourchette de valeurs (ici de 1 à 100)
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nbre is 0 to 19 and Nombre2 is 1 to 100; for example Rnd values 0.37 and 0.42 give
            ' Nbre 7 and Nombre2 43, so Nombre1 becomes 301 after the text is converted to a
            ' number and back.
            Nombre1.Text = Nombre2.Text * Nbre
            'Choix aléatoire des questions-reponses
            i = ListView5.Items.Count
            ' Rnd is in [0, 1), so i runs from 0 to Count - 1; with 11 question lines, i is 0 to
            ' 10. With one line i is 0, and with no lines i is 0 and the next line throws.
            i = Int(i * (Rnd() + 0))
            ' The chosen row replaces the one stored during Load, so later reads of
            ' QuestionPresentSimpleIndicatif see this question.
            QuestionPresentSimpleIndicatif = ListView5.Items.Item(i)
            ' Fields 0 to 3 are joined with no separator, so any spacing must already be in the
            ' file's fields.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(0).Text + QuestionPresentSimpleIndicatif.SubItems.Item(1).Text + QuestionPresentSimpleIndicatif.SubItems.Item(2).Text + QuestionPresentSimpleIndicatif.SubItems.Item(3).Text
            ' Field 4 holds the expected answer for this level.
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems.Item(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Hiding masquer and enabling Reponse opens the answer box; BtnReponse stays disabled,
            ' so this handler alone does not allow a submit.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling NiveauFait blocks a second pick while this question is open.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' Unlike level 0, Nombre1 here is an independent draw from 0 to 9999 (Rnd 0.5 gives 5000)
        ' rather than a multiple of Nombre2.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Choix aléatoire des questions-reponses
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 1 reads prompt fields 5 to 7 and answer field 8.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(0).Text + QuestionPresentSimpleIndicatif.SubItems.Item(5).Text + QuestionPresentSimpleIndicatif.SubItems.Item(6).Text + QuestionPresentSimpleIndicatif.SubItems.Item(7).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems.Item(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables Reste; the other levels hide it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Levels 1 to 4 also force both buttons visible, which level 0 leaves as they were.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Choix aléatoire des questions-reponses
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 2 reads prompt fields 9 to 11 and answer field 12.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(0).Text + QuestionPresentSimpleIndicatif.SubItems.Item(9).Text + QuestionPresentSimpleIndicatif.SubItems.Item(10).Text + QuestionPresentSimpleIndicatif.SubItems.Item(11).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems.Item(12).Text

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
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Choix aléatoire des questions-reponses
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 3 reads prompt fields 13 to 15 and answer field 16.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(0).Text + QuestionPresentSimpleIndicatif.SubItems.Item(13).Text + QuestionPresentSimpleIndicatif.SubItems.Item(14).Text + QuestionPresentSimpleIndicatif.SubItems.Item(15).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems.Item(16).Text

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
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Choix aléatoire des questions-reponses
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPresentSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 4 reads prompt fields 17 to 19 and answer field 20, the last field a question
            ' line must have.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems.Item(0).Text + QuestionPresentSimpleIndicatif.SubItems.Item(17).Text + QuestionPresentSimpleIndicatif.SubItems.Item(18).Text + QuestionPresentSimpleIndicatif.SubItems.Item(19).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems.Item(20).Text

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
