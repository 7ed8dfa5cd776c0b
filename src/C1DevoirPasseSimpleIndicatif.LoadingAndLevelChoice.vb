' Loads five bar-separated text files from the Questionnaire\Devoir folder under chemin into
' ListView1 to ListView5, and closes the form if any of the last four fail to load. Load then
' fills the five level choices, hides the result widgets and reads the subject, lesson and first
' question row from fixed positions in the loaded lists. Choosing a level in NiveauFait starts a
' timed round: it seeds the random generator, draws numbers into Nombre1 and Nombre2, picks a
' random row of ListView5 and builds the prompt from the column block tied to that level. The
' field i and QuestionPasseSimpleIndicatif carry the chosen question row between Load and the
' level handler.
Imports System.IO
Imports System.Resources
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms

Partial Public Class C1DevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both boxes are refilled with random numbers on each level choice; only the first level makes
    ''' Nombre1 a multiple of Nombre2.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The selected index, 0 to 4, decides which four-column block of the question row feeds the
    ''' prompt.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Started by every level branch; Chrono is first set from row 0, column 2 of ListView4.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 to ListView5 each receive one loaded file, one row per line and one column per
    ''' bar-separated field.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    '-----------POUR L'ESPACE ASSOCIATION ---------
    Dim i As Integer
    ''' <summary>
    ''' The loaders must run before anything that reads ListView2 to ListView5, because the last
    ''' lines index fixed rows in them; i is still 0 here, so the first question row is taken.
    ''' </summary>
    Private Sub C1DevoirPasseSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' All five files are read from chemin followed by SYVEBEX\Questionnaire\Devoir.
        Fill_TreeView(chemin & "\" & "SYVEBEX" & "\" & "Questionnaire" & "\" & "Devoir" & "\" & "GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Only the four later loaders decide whether the form stays open; the result of
        ' Fill_TreeView is dropped, and its failures are silent.
        Dim ok As Boolean = Fill_TreeView2(chemin & "\" & "SYVEBEX" & "\" & "Questionnaire" & "\" & "Devoir" & "\" & "Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' VB's And does not short-circuit and the call comes first, so every loader runs even
        ' after an earlier failure, and each failure shows its own message.
        ok = Fill_TreeView3(chemin & "\" & "SYVEBEX" & "\" & "Questionnaire" & "\" & "Devoir" & "\" & "Lecon.txt", "|") And ok
        Me.Text = My.Application.Info.AssemblyName
        ok = Fill_TreeView4(chemin & "\" & "SYVEBEX" & "\" & "Questionnaire" & "\" & "Devoir" & "\" & "OptionResultat.txt", "|") And ok
        Me.Text = My.Application.Info.AssemblyName
        ok = Fill_TreeView5(chemin & "\" & "SYVEBEX" & "\" & "Questionnaire" & "\" & "Devoir" & "\" & "QuestionPasseSimpleIndicatif.txt", "|") And ok
        ' Closing and returning here skips the fixed-row reads below, which would otherwise index
        ' lists that may be empty.
        If Not ok Then
            Me.Close()
            Return
        End If
        'Remplir les niveaux
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")
        '-------------------


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' The buttons and the answer box stay disabled here; the level handler enables only
        ' Reponse.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        ' The date is converted implicitly to text in the current culture's format.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt must have at least two lines, because row index 1 is read here.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Lecon.txt must have at least ten lines, and its tenth line must have at least two
        ' fields, or this index is out of range.
        LessonFait.Text = ListView3.Items(9).SubItems(1).Text
        ' Matches the row the level handler would pick when its random draw gives 0.
        QuestionPasseSimpleIndicatif = ListView5.Items(i)
    End Sub

    ''' <summary>
    ''' Reads the file line by line into ListView1 and returns True once the whole file is read; any
    ''' exception is swallowed and leaves the result False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim aParts() As String
        Dim tmpItem As ListViewItem
        Dim tmpList As ArrayList = New ArrayList()
        Dim Status As Boolean = False

        Try
            sLine = ""
            ' An empty path falls back to textfile1; the default value only applies when the
            ' caller omits the argument.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so lines are always split on the bar.
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file throws here and
            ' ends in the Catch with False.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then

                ' Details view is needed for the extra fields to appear as columns.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which ends the loop; an empty file adds
                ' no rows and still returns True.
                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then

                        ' For a line such as "a|b|c", the first part becomes the item text
                        ' (SubItems(0)) and the rest become SubItems(1) and SubItems(2).
                        aParts = sLine.Split(sSeperator)
                        tmpItem = New ListViewItem(aParts)
                        ' Rows are appended, never cleared, so loading the same list twice doubles
                        ' its rows.
                        ListView1.Items.Add(tmpItem)

                    End If

                Loop While Not sLine Is Nothing

                sr.Close()

            End If
            Status = True
        Catch ex As Exception
        End Try

        ' True means the file was read to the end; it does not mean any rows were found.
        Return Status
    End Function
    ''deuxieme page
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same reading logic as Fill_TreeView, but it fills ListView2, falls back to textfile2 on
        ' an empty path and reports the exception text before returning False.
        Dim sLine As String
        Dim aParts() As String
        Dim tmpItem As ListViewItem
        Dim tmpList As ArrayList = New ArrayList()
        Dim Status As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then

                        aParts = sLine.Split(sSeperator)
                        tmpItem = New ListViewItem(aParts)
                        ListView2.Items.Add(tmpItem)

                    End If

                Loop While Not sLine Is Nothing

                sr.Close()

            End If
            Status = True
        Catch ex As Exception
            ' The message is shown before Load closes the form.
            MessageBox.Show(ex.Message)
        End Try

        Return Status
    End Function
    ''troisieme page
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same reading logic for ListView3, with textfile3 as the fallback; Load later reads row 9
        ' of this list.
        Dim sLine As String
        Dim aParts() As String
        Dim tmpItem As ListViewItem
        Dim tmpList As ArrayList = New ArrayList()
        Dim Status As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then

                        aParts = sLine.Split(sSeperator)
                        tmpItem = New ListViewItem(aParts)
                        ListView3.Items.Add(tmpItem)

                    End If

                Loop While Not sLine Is Nothing

                sr.Close()

            End If

            Status = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Status
    End Function
    ''quatrieme page
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same reading logic for ListView4, with textfile4 as the fallback; each level branch
        ' reads row 0, column 2 of this list for the timer display.
        Dim sLine As String
        Dim aParts() As String
        Dim tmpItem As ListViewItem
        Dim tmpList As ArrayList = New ArrayList()
        Dim Status As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then

                        aParts = sLine.Split(sSeperator)
                        tmpItem = New ListViewItem(aParts)
                        ListView4.Items.Add(tmpItem)

                    End If

                Loop While Not sLine Is Nothing

                sr.Close()

            End If
            Status = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Status
    End Function

    ''' <summary>
    ''' Same reading logic for ListView5, the question bank, with textfile5 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine As String
        Dim aParts() As String
        Dim tmpItem As ListViewItem
        Dim tmpList As ArrayList = New ArrayList()
        Dim Status As Boolean = False

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then

                        ' Each question line needs at least 21 fields, indices 0 to 20, because
                        ' the last level reads up to SubItems(20).
                        aParts = sLine.Split(sSeperator)
                        tmpItem = New ListViewItem(aParts)
                        ListView5.Items.Add(tmpItem)

                    End If

                Loop While Not sLine Is Nothing

                sr.Close()

            End If
            Status = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Status
    End Function

    ''' <summary>
    ''' Each branch repeats the same steps with a different column block; the block starts at 1 + 4
    ''' × level. The bank must hold at least one row, since an empty bank gives i = 0 and Items(0)
    ''' is out of range.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        ' Used only by the first level, as a multiplier.
        Dim del As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' NiveauFait is disabled below, so the timer is started once per round.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds the generator from the system timer, so each round draws a different
            ' sequence.
            Randomize() 'Pour effectuer une randomisation
            ' Int(20 × Rnd) gives 0 to 19.
            del = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' The texts are converted to numbers implicitly; with Nombre2 = "7" and del = 3,
            ' Nombre1 becomes "21".
            Nombre1.Text = Nombre2.Text * del
            i = ListView5.Items.Count
            ' Rnd returns a value in [0, 1) and Int truncates it down, so i falls in 0 to Count-1.
            ' With 10 question lines i is 0 to 9, and with a single line it is always 0.
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Column 0 plus fields 1 to 3 are joined with no separator, so any spacing must
            ' already be in the file's fields.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text + QuestionPasseSimpleIndicatif.SubItems(1).Text + QuestionPasseSimpleIndicatif.SubItems(2).Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
            ' The fifth field of the block, index 4, is kept apart from the displayed prompt.
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Unlike the other branches, this one leaves the buttons' Visible setting untouched.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locking the level combo prevents a new selection from reseeding and re-picking
            ' during a running round.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' Second level: the block is columns 5 to 8.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() 'Pour effectuer une randomisation
            ' Nombre1 is drawn independently here, from 0 to 9999, and Nombre2 from 1 to 100.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Column 0 is shared by all levels; only the three block fields after it change.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text + QuestionPasseSimpleIndicatif.SubItems(5).Text + QuestionPasseSimpleIndicatif.SubItems(6).Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables Reste.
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
        ' Third level: the block is columns 9 to 12, since 1 + 4 × 2 = 9.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() 'Pour effectuer une randomisation
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Fields 9 to 11 form the prompt and field 12 goes to Tampon1Ok.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text + QuestionPasseSimpleIndicatif.SubItems(9).Text + QuestionPasseSimpleIndicatif.SubItems(10).Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(12).Text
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
        ' Fourth level: the block is columns 13 to 16.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() 'Pour effectuer une randomisation
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text + QuestionPasseSimpleIndicatif.SubItems(13).Text + QuestionPasseSimpleIndicatif.SubItems(14).Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
            ' Field 16 is the last field of this block.
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(16).Text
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
        ' Fifth level: the block starts at 1 + 4 × 4 = 17 and covers columns 17 to 20.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() 'Pour effectuer une randomisation
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text + QuestionPasseSimpleIndicatif.SubItems(17).Text + QuestionPasseSimpleIndicatif.SubItems(18).Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
            ' Index 20 is the highest field any branch reads, which sets the 21-field minimum for
            ' each question line.
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(20).Text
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
            ' Clearing both answer texts means a fresh round never starts with the previous answer
            ' still shown.
            Reponse.Text = ""
        End If

    End Sub


End Class
