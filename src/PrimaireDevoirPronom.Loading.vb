Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirPronom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the current question row in ListView5. Niveau_SelectedIndexChanged and
    ''' BtnOperation_Click set it at random, and it is still at its default 0 when Load takes the
    ''' first row.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Base64 text of the pupil's encrypted answer for the latest recorded attempt. It is
    ''' overwritten each time a history row is built, here or in Timer1_Tick.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the encrypted expected answer. It is set alongside reponseCoder and stored in
    ''' the column right after it.
    ''' </summary>
    Dim reponseOkCoder As String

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
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' History of attempts: filled from GestionDevoirPrimaire.txt at load, given one new row per
    ''' answered or timed-out question, and written back to textfile1 as 15 pipe-separated columns
    ''' per row.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rows of Matiere.txt; only row 1, column 0 is read, to name the subject.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Rows of Lecon.txt; only row 4, column 1 is read, to name the lesson.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Rows of OptionResultat.txt. Row 0 gives the success observation, points and countdown start
    ''' in columns 0, 1 and 2. Row 1 gives the failure observation and points in columns 0 and 1.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Question bank from QuestionPronom.txt. Level 0 reads columns 0 to 2, level 1 columns 3 to 5,
    ''' and level 2 columns 6 to 10; the last column of each group is the expected answer.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' The lists must be filled before the fixed-index reads at the end of this method. The fill
    ''' functions swallow their errors, so a missing file or one with too few lines only surfaces as
    ''' an exception at those reads.
    ''' </summary>
    Private Sub PrimaireDevoirPronom_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName


        ' chemin is prepended to each relative path; every file becomes one ListView row per line,
        ' split on the pipe character.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName


        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")

        ' Only one level is added here, at index 0; the branches for indexes 1 and 2 in the
        ' handlers apply only if the combo box holds further entries.
        NiveauFait.Items.Add("Les Pronoms personnels")

        ' Start state: feedback hidden, masquer shown, and the answer box and both buttons
        ' disabled, so nothing can be answered until a level is picked.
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

        ' Date.Now is turned into text with the current culture; this text becomes column 0 of the
        ' next history row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These reads need at least 2 lines in Matiere.txt and at least 5 lines in Lecon.txt, the
        ' second with a second field, or they throw.
        MatiereFait.Text = ListView2.Items.Item(1).SubItems.Item(0).Text
        LessonFait.Text = ListView3.Items.Item(4).SubItems.Item(1).Text

        ' i is still 0 here, so the first question row is loaded; an empty QuestionPronom.txt
        ' makes this throw.
        QuestionPronom = ListView5.Items(i)

    End Sub
    ''' <summary>
    ''' Reads a pipe-separated file into ListView1, one row per line, with the first field as item
    ''' text and the rest as subitems: "a|b|c" gives item "a" with subitems "b" and "c". Returns
    ''' True when reading finishes. Any exception, including a missing file, returns the default
    ''' False, and rows read before the failure stay in the list.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
            Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString As String()
        Dim aryAux As New ArrayList()
        Dim sContent As String
        Dim item As ListViewItem
        Dim srImportFile As StreamReader

        Try
            sContent = ""
            ' An empty path falls back to textfile1; Load always passes a full path, so the
            ' default above is not used there.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every line splits on the pipe whatever the
            ' caller passes.
            sSeperator = "|"
            ' The reader opens before File.Exists is tested, so a missing file throws here and
            ' ends in the Catch.
            srImportFile = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file; the inner test keeps that from becoming
                ' a row, while a blank line still adds a row with one empty field.
                Do
                    sContent = srImportFile.ReadLine()
                    If sContent IsNot Nothing Then
                        aryString = sContent.Split(New Char() {sSeperator})
                        item = New ListViewItem(aryString)
                        ListView1.Items.Add(item)
                    End If
                Loop While (sContent IsNot Nothing)
                srImportFile.Close()
            End If
            ' Assigning to the function name sets the return value; the Catch path leaves it
            ' False.
            Fill_TreeView = True
        Catch ex As Exception
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView, but into ListView2, with textfile2 as the empty-path
    ''' fallback; Load uses it for Matiere.txt.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString As String()
        Dim aryAux As New ArrayList()
        Dim sContent As String
        Dim item As ListViewItem
        Dim srImportFile As StreamReader

        Try
            sContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            srImportFile = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sContent = srImportFile.ReadLine()
                    If sContent IsNot Nothing Then
                        aryString = sContent.Split(New Char() {sSeperator})
                        item = New ListViewItem(aryString)
                        ListView2.Items.Add(item)
                    End If
                Loop While (sContent IsNot Nothing)
                srImportFile.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView, but into ListView3, with textfile3 as the fallback; Load uses
    ''' it for Lecon.txt.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString As String()
        Dim aryAux As New ArrayList()
        Dim sContent As String
        Dim item As ListViewItem
        Dim srImportFile As StreamReader

        Try
            sContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            srImportFile = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sContent = srImportFile.ReadLine()
                    If sContent IsNot Nothing Then
                        aryString = sContent.Split(New Char() {sSeperator})
                        item = New ListViewItem(aryString)
                        ListView3.Items.Add(item)
                    End If
                Loop While (sContent IsNot Nothing)
                srImportFile.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView, but into ListView4, with textfile4 as the fallback; Load uses
    ''' it for OptionResultat.txt, whose rows 0 and 1 drive scoring.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString As String()
        Dim aryAux As New ArrayList()
        Dim sContent As String
        Dim item As ListViewItem
        Dim srImportFile As StreamReader

        Try
            sContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            srImportFile = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sContent = srImportFile.ReadLine()
                    If sContent IsNot Nothing Then
                        aryString = sContent.Split(New Char() {sSeperator})
                        item = New ListViewItem(aryString)
                        ListView4.Items.Add(item)
                    End If
                Loop While (sContent IsNot Nothing)
                srImportFile.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView, but into ListView5, with textfile5 as the fallback; Load uses
    ''' it for the question bank.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryString As String()
        Dim aryAux As New ArrayList()
        Dim sContent As String
        Dim item As ListViewItem
        Dim srImportFile As StreamReader

        Try
            sContent = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            srImportFile = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sContent = srImportFile.ReadLine()
                    If sContent IsNot Nothing Then
                        aryString = sContent.Split(New Char() {sSeperator})
                        item = New ListViewItem(aryString)
                        ListView5.Items.Add(item)
                    End If
                Loop While (sContent IsNot Nothing)
                srImportFile.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
            Exit Function
        End Try

    End Function


    ''' <summary>
    ''' Starts a question for the chosen level. It restarts the countdown from ListView4 row 0,
    ''' column 2 and draws a random ListView5 row. It shows that level's question columns and keeps
    ''' the answer column in Tampon1Ok. The level box stays locked until BtnReponse_Click or
    ''' Timer1_Tick ends the question. An index of -1 matches none of the three Ifs.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            ' Randomize seeds Rnd from the system timer, so draws differ between runs.
            Randomize()
            Dim nbr As Integer
            ' Rnd is in [0,1), so nbr is 0..19, Nombre2 is 1..100 and Nombre1 is their product.
            ' For example, Rnd values 0.42 and 0.305 give nbr 8, Nombre2 31 and Nombre1 248.
            nbr = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * nbr
            i = ListView5.Items.Count()
            ' Scaling Rnd by the row count and truncating gives 0..Count-1; with 12 rows and Rnd
            ' 0.73, Int(8.76) selects row 8. With no rows i is 0 and the next line throws.
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 0 shows columns 0 and 1 joined with no separator; column 2 is the expected
            ' answer.
            OperationFait.Text = QuestionPronom.SubItems(0).Text + QuestionPronom.SubItems(1).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(2).Text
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
            ' The level must stay fixed while the timer runs, because both the check and the
            ' timeout read SelectedIndex again to pick columns.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Level 1 draws Nombre1 from 0..9999 directly, not as a multiple of Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 1 uses columns 3 and 4 as the question and column 5 as the answer; only this
            ' level shows Reste.
            OperationFait.Text = QuestionPronom.SubItems(3).Text + QuestionPronom.SubItems(4).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(5).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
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
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count()
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 2 joins columns 6 to 9 as the question; column 10 is the answer.
            OperationFait.Text = QuestionPronom.SubItems(6).Text + QuestionPronom.SubItems(7).Text + QuestionPronom.SubItems(8).Text + QuestionPronom.SubItems(9).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(10).Text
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
    

    ''' <summary>
    ''' Checks the typed answer against Tampon1Ok and shows success or failure. It takes
    ''' observation, points and time from ListView4, appends one 15-column row to ListView1 and
    ''' rewrites textfile1 with the whole history.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Both sentences are rebuilt, one with the pupil's answer and one with the expected
            ' answer, each placed before column 1, so at level 0 the answer stands where column 0
            ' was.
            EnonceFait.Text = Reponse.Text + QuestionPronom.SubItems(1).Text
            ReponseEnonce.Text = ReponseOk.Text + QuestionPronom.SubItems(1).Text

            ' The two Ifs test opposite conditions on unchanged text, so exactly one block runs.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                ' Time used is the starting count minus what is left on Chrono, for example 60 −
                ' 45 = 15. Both texts are converted to numbers, so non-numeric text throws
                ' InvalidCastException.
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False
                ' Row 1 of ListView4 supplies the failure observation and points, while the time
                ' still uses the starting count in row 0.
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 puts the answer after column 3, where column 4 stood in the question.
            EnonceFait.Text = QuestionPronom.SubItems(3).Text + Reponse.Text
            ReponseEnonce.Text = QuestionPronom.SubItems(3).Text + ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 puts the answer between columns 6 and 8, where column 7 stood; column 9 is
            ' left out of both rebuilt sentences.
            EnonceFait.Text = QuestionPronom.SubItems(6).Text + Reponse.Text + QuestionPronom.SubItems(8).Text
            ReponseEnonce.Text = QuestionPronom.SubItems(6).Text + ReponseOk.Text + QuestionPronom.SubItems(8).Text

            ' ReponseOk was just copied from Tampon1Ok, so this comparison decides the same way as
            ' the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
            If Reponse.Text <> ReponseOk.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If


        ' Both branches build the same row: exactly 15 columns, in the order the save loop below
        ' writes them.
        If (ListView1.Items.Count() = 0) Then
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            ' The answer is UTF-8 encoded, DES-encrypted and stored as Base64. The eight-character
            ' key string yields the eight bytes DES needs and is also used as the IV, so equal
            ' answers always give equal Base64 text.
            Dim messageReponseCoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim encrypt As ICryptoTransform = des.CreateEncryptor()
            ' TransformFinalBlock pads to the 8-byte block size, so even an empty answer yields
            ' one block, which is 12 Base64 characters.
            Dim response As Byte() = encrypt.TransformFinalBlock(messageReponseCoder, 0, messageReponseCoder.Length)
            reponseCoder = Convert.ToBase64String(response)
            item.SubItems.Add(reponseCoder)

            ' The expected answer goes through the same encryption and lands in column 7, right
            ' after the pupil's.
            Dim messageReponseCoderOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2
            Dim encrypt2 As ICryptoTransform = des2.CreateEncryptor()
            Dim response2 As Byte() = encrypt2.TransformFinalBlock(messageReponseCoderOk, 0, messageReponseCoderOk.Length)
            reponseOkCoder = Convert.ToBase64String(response2)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reste and ResteOk fill the last two columns even when hidden, keeping every row at
            ' 15 columns.
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        Else

            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            Dim messageReponseCoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim encrypt As ICryptoTransform = des.CreateEncryptor()
            Dim response As Byte() = encrypt.TransformFinalBlock(messageReponseCoder, 0, messageReponseCoder.Length)
            reponseCoder = Convert.ToBase64String(response)
            item.SubItems.Add(reponseCoder)

            Dim messageReponseCoderOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2
            Dim encrypt2 As ICryptoTransform = des2.CreateEncryptor()
            Dim response2 As Byte() = encrypt2.TransformFinalBlock(messageReponseCoderOk, 0, messageReponseCoderOk.Length)
            reponseOkCoder = Convert.ToBase64String(response2)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        End If

        ' Refreshes date and user for the next row and clears the question fields before saving;
        ' the row above already holds their values.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' A StreamWriter with no append flag replaces the file's content, so the whole history,
        ' including rows loaded at start, is written each time.
        Dim output As New StreamWriter(textfile1)
        ' Every row must have at least 15 columns; a shorter line loaded from the file makes
        ' SubItems.Item(14) throw. A field containing a pipe splits into extra columns on the next
        ' load.
        For Each item As ListViewItem In ListView1.Items
            output.WriteLine(item.Text & "|" & item.SubItems.Item(1).Text & "|" & item.SubItems.Item(2).Text & "|" & item.SubItems.Item(3).Text & _
                             "|" & item.SubItems.Item(4).Text & "|" & item.SubItems.Item(5).Text & "|" & item.SubItems.Item(6).Text & "|" & item.SubItems.Item(7).Text & "|" & item.SubItems.Item(8).Text & "|" & item.SubItems.Item(9).Text & "|" & _
                             item.SubItems.Item(10).Text & "|" & item.SubItems.Item(11).Text & "|" & item.SubItems.Item(12).Text & "|" & item.SubItems.Item(13).Text & "|" & item.SubItems.Item(14).Text)
        Next


        output.Close()
        ' This must come after the clears above, because clearing Reponse raises TextChanged,
        ' which enables BtnReponse again.
        BtnReponse.Enabled = False
    End Sub
    
End Class
