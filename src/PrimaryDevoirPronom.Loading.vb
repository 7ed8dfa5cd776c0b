Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirPronom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so handlers in this class can bind to them through
    ''' Handles clauses, as NiveauFait and BtnReponse are below.
    ''' </summary>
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
    ''' ListView1 is the result log: each row is one answered question with 15 columns, and its
    ''' whole content is written to textfile1 after each answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 and ListView3 are filled from the subject and lesson files; Load reads row 1 of
    ''' the first, and row 4, column 1 of the second.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' ListView4 holds the scoring options: row 0 gives the success observation, the points and, in
    ''' column 2, the time limit; row 1 gives the failure observation and points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 holds the pronoun questions, one per row; level 0 reads columns 0–2, level 1
    ''' columns 3–5 and level 2 columns 6–10.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub PrimaryDevoirPronom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The results of the first four loads are ignored; the reads at the end of Load need
        ' ListView2 and ListView3 filled, and ListView4 is read when a level is chosen.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' A failed question load, already reported by Fill_TreeView5's message box, closes the
        ' form; Exit Sub keeps the rest of Load from indexing the empty lists.
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|") Then
            Me.Close()
            Exit Sub
        End If

        ' The selection handler reacts to indices 0, 1 and 2 of this selector.
        NiveauFait.Items.Add("Les Pronoms personnels")

        ' Before a level is picked, the feedback, the countdown and the buttons are hidden or
        ' disabled and masquer is shown, so no answer can be typed or sent until a question is
        ' drawn.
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
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These reads require ListView2 to hold at least two rows and ListView3 at least five rows
        ' with two columns; otherwise Load throws.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(4).SubItems(1).Text
        ' i is still 0 here, so the first question row is preselected; an empty question file
        ' makes this line throw.
        QuestionPronom = ListView5.Items(i)
    End Sub

    ''' <summary>
    ''' i is the index of the current row in ListView5, redrawn each time a level is chosen.
    ''' </summary>
    Dim i As Integer 'choix de la question
    ''' <summary>
    ''' These hold the Base64 text of the last encrypted pupil answer and expected answer, and are
    ''' rewritten on each save.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String


    ''' <summary>
    ''' Reads a pipe-separated file line by line into ListView1, one item per line, with the first
    ''' field as the item text and the rest as its sub-items. It returns True when the whole file
    ''' was read and False when anything throws, and the error itself is swallowed. Existing items
    ''' are not cleared, so calling it twice adds every line twice.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean ' sPath represente le fichier a lire
        Dim aEntries() As String
        Dim itemData As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim strLine As String = ""
            Dim itm As ListViewItem
            ' An empty path falls back to textfile1; Load always passes a full path, so the
            ' declared default values are not used.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is forced to the pipe, so the argument has no effect.
            sSeperator = "|"
            ' The reader is opened before the existence test, so a missing file throws here and
            ' the function returns False; the test below only runs for files that already opened.
            Dim reader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                strLine = reader.ReadLine()
                Do While (Not (strLine) Is Nothing)
                    ' Split keeps empty fields, so "a||b" gives three entries with an empty middle
                    ' one, and column positions stay aligned with the file.
                    aEntries = strLine.Split(sSeperator)
                    itm = New ListViewItem(aEntries)
                    ListView1.Items.Add(itm)
                    strLine = reader.ReadLine()
                Loop
                reader.Close()
            End If
            ' This is reached only if every step above ran without an exception.
            bSuccess = True
        Catch ex As Exception
        End Try

        Return bSuccess
        ''!!!!!!!!fin de la fonction


    End Function

    ''' <summary>
    ''' This is the same loader for ListView2, falling back to textfile2 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean ' sPath represente le fichier a lire
        Dim aEntries() As String
        Dim itemData As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim strLine As String = ""
            Dim itm As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                strLine = reader.ReadLine()
                Do While (Not (strLine) Is Nothing)
                    aEntries = strLine.Split(sSeperator)
                    itm = New ListViewItem(aEntries)
                    ListView2.Items.Add(itm)
                    strLine = reader.ReadLine()
                Loop
                reader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
        End Try

        Return bSuccess
        ''!!!!!!!!fin de la fonction
    End Function

    ''' <summary>
    ''' This is the same loader for ListView3, falling back to textfile3 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean ' sPath represente le fichier a lire
        Dim aEntries() As String
        Dim itemData As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim strLine As String = ""
            Dim itm As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                strLine = reader.ReadLine()
                Do While (Not (strLine) Is Nothing)
                    aEntries = strLine.Split(sSeperator)
                    itm = New ListViewItem(aEntries)
                    ListView3.Items.Add(itm)
                    strLine = reader.ReadLine()
                Loop
                reader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
        End Try

        Return bSuccess
        ''!!!!!!!!fin de la fonction
    End Function
    ''' <summary>
    ''' This is the same loader for ListView4, falling back to textfile4 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean ' sPath represente le fichier a lire
        Dim aEntries() As String
        Dim itemData As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim strLine As String = ""
            Dim itm As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                strLine = reader.ReadLine()
                Do While (Not (strLine) Is Nothing)
                    aEntries = strLine.Split(sSeperator)
                    itm = New ListViewItem(aEntries)
                    ListView4.Items.Add(itm)

                    strLine = reader.ReadLine()
                Loop
                reader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
        End Try

        Return bSuccess
        ''!!!!!!!!fin de la fonction
    End Function
    ''' <summary>
    ''' This is the same loader for ListView5, except that a failure is shown in a critical message
    ''' box before False is returned; Load relies on that result to close the form.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean ' sPath represente le fichier a lire
        Dim aEntries() As String
        Dim itemData As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim strLine As String = ""
            Dim itm As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                strLine = reader.ReadLine()
                Do While (Not (strLine) Is Nothing)
                    aEntries = strLine.Split(sSeperator)
                    itm = New ListViewItem(aEntries)
                    ListView5.Items.Add(itm)

                    strLine = reader.ReadLine()
                Loop
                reader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
            ' Among the five loaders, this message box is the only place a load failure is
            ' reported to the user.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return bSuccess
        ''!!!!!!!!fin de la fonction
    End Function

    ''' <summary>
    ''' Choosing a level draws a random question, starts the countdown and unlocks the answer box;
    ''' the selector stays disabled until BtnReponse_Click re-enables it. Selecting the index that
    ''' is already selected raises no event, so the same level cannot be redrawn by picking it
    ''' again.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim n As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' Starting the timer before Chrono is set does no harm, because ticks run on the UI
            ' thread and cannot fire until this handler returns.
            Timer1.Start()
            ' The countdown starts from the time limit in ListView4 row 0, column 2.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so each run draws different values.
            Randomize()
            ' Rnd returns values in [0, 1), so n falls in 0–19 and Nombre2 in 1–100. Nombre1 is
            ' their product, e.g. n = 7 and Nombre2 = 12 give 84, so Nombre1 is always a multiple
            ' of Nombre2.
            n = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * n


            ' The question index is Int(count × Rnd), which lies between 0 and count − 1; with 25
            ' rows and Rnd = 0.53 it is Int(13.25) = 13.
            i = ListView5.Items.Count 'prend le nombre d'item mis dans ListView5
            i = Int(i * (Rnd() + 0))

            QuestionPronom = ListView5.Items(i)
            ' Level 0 shows columns 0 and 1 as the question and keeps column 2 as the expected
            ' answer in Tampon1Ok.
            OperationFait.Text = QuestionPronom.SubItems(0).Text & QuestionPronom.SubItems(1).Text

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
            ' Locking the selector keeps the question and countdown fixed until the answer is
            ' checked.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' At levels 1 and 2, Nombre1 falls in 0–9999 and Nombre2 in 1–100, drawn
            ' independently.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count 'prend le nombre d'item mis dans ListView5
            i = Int(i * (Rnd() + 0))

            QuestionPronom = ListView5.Items(i)
            ' Level 1 shows columns 3 and 4 and expects column 5; only this level shows the Reste
            ' box.
            OperationFait.Text = QuestionPronom.SubItems(3).Text & QuestionPronom.SubItems(4).Text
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

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count 'prend le nombre d'item mis dans ListView5
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 2 shows columns 6 to 9 and expects column 10, so every question row needs at
            ' least 11 columns for this level.
            OperationFait.Text = QuestionPronom.SubItems(6).Text & QuestionPronom.SubItems(7).Text & QuestionPronom.SubItems(8).Text & QuestionPronom.SubItems(9).Text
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
    ''' Checks the typed answer for the current level and shows success or failure with the matching
    ''' score row. It then logs the attempt to ListView1 and rewrites the result file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 0 rebuilds the sentence with the answer placed before column 1, once with the
            ' pupil's text and once with the expected text, so both appear in the log.
            EnonceFait.Text = Reponse.Text & QuestionPronom.SubItems(1).Text
            ReponseEnonce.Text = ReponseOk.Text & QuestionPronom.SubItems(1).Text



            ' The equal and not-equal tests are complementary, so exactly one branch runs; each
            ' stops the countdown before Temps is computed, so the remaining time no longer
            ' changes.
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
                ' A correct answer takes its observation and points from ListView4 row 0.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Elapsed time is the limit minus what remains; a limit of 30 with 18 left gives
                ' 12. VB converts both texts to numbers for the subtraction.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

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
                ' A wrong answer takes its observation and points from ListView4 row 1, the same
                ' row a timeout uses.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 places the answer after column 3.
            EnonceFait.Text = QuestionPronom.SubItems(3).Text & Reponse.Text



            ReponseEnonce.Text = QuestionPronom.SubItems(3).Text & ReponseOk.Text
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 places the answer between columns 6 and 8. The test below compares against
            ' ReponseOk, which was just copied from Tampon1Ok, so it behaves like the other
            ' levels.
            EnonceFait.Text = QuestionPronom.SubItems(6).Text & Reponse.Text & QuestionPronom.SubItems(8).Text
            ReponseEnonce.Text = QuestionPronom.SubItems(6).Text & ReponseOk.Text & QuestionPronom.SubItems(8).Text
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        ' Both branches append the same 15-column row: the date as the item text, then 14
        ' sub-items read back by index 1 to 14 when the file is written.
        If ListView1.Items.Count = 0 Then

            Dim itm As ListViewItem
            itm = ListView1.Items.Add(DateDuJour.Text) '!!!!! linsertion des donnees doit partir de la !!!!
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)

            'encryptage de reponse
            Dim dataString As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

            ' One fixed eight-character string, 8 bytes in UTF-8, is both DES key and IV; DES
            ' needs exactly 8 bytes, so a string of another length would make the Key assignment
            ' throw.
            Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim tempo As New DESCryptoServiceProvider()
            tempo.Key = key
            tempo.IV = key

            Dim encryptor As ICryptoTransform = tempo.CreateEncryptor()
            ' With the default CBC mode and PKCS7 padding, the result is padded up to a multiple
            ' of 8 bytes. A 5-byte answer gives 8 bytes and 12 Base64 characters, and an 8-byte
            ' answer gives 16 bytes and 24 characters.
            Dim results As Byte() = encryptor.TransformFinalBlock(dataString, 0, dataString.Length)
            ' Base64 uses only letters, digits, +, / and =, so the encrypted column cannot contain
            ' the | separator of the result file.
            reponseCoder = Convert.ToBase64String(results)
            itm.SubItems.Add(reponseCoder)

            'encryptage de reponse OK
            Dim dataStringOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim _Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim tempoOK As New DESCryptoServiceProvider()
            tempoOK.Key = _Key
            tempoOK.IV = _Key

            Dim encryptorOk As ICryptoTransform = tempoOK.CreateEncryptor()
            ' The expected answer goes through the same steps, so both answers are stored in the
            ' same form.
            Dim resultsOk As Byte() = encryptorOk.TransformFinalBlock(dataStringOk, 0, dataStringOk.Length)
            reponseOkCoder = Convert.ToBase64String(resultsOk)
            itm.SubItems.Add(reponseOkCoder)

            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)
            itm = Nothing
            'FIN DE LA PREMIERE LISTE

        Else
            'deuxiemme Liste
            Dim itm2 As ListViewItem
            itm2 = ListView1.Items.Add(DateDuJour.Text) '!!!!! linsertion des donnees doit partir de la !!!!
            itm2.SubItems.Add(NomUtilisateur.Text)
            itm2.SubItems.Add(MatiereFait.Text)
            itm2.SubItems.Add(LessonFait.Text)
            itm2.SubItems.Add(NiveauFait.Text)
            itm2.SubItems.Add(OperationFait.Text)

            'encryptage de reponse
            Dim dataString As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim tempo As New DESCryptoServiceProvider()
            tempo.Key = key
            tempo.IV = key

            Dim encryptor As ICryptoTransform = tempo.CreateEncryptor()
            Dim results As Byte() = encryptor.TransformFinalBlock(dataString, 0, dataString.Length)
            reponseCoder = Convert.ToBase64String(results)
            itm2.SubItems.Add(reponseCoder)

            'encryptage de reponse OK
            Dim dataStringOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim _Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim tempoOK As New DESCryptoServiceProvider()
            tempoOK.Key = _Key
            tempoOK.IV = _Key

            Dim encryptorOk As ICryptoTransform = tempoOK.CreateEncryptor()
            Dim resultsOk As Byte() = encryptorOk.TransformFinalBlock(dataStringOk, 0, dataStringOk.Length)
            reponseOkCoder = Convert.ToBase64String(resultsOk)
            itm2.SubItems.Add(reponseOkCoder)

            itm2.SubItems.Add(EnonceFait.Text)
            itm2.SubItems.Add(ReponseEnonce.Text)
            itm2.SubItems.Add(Observation.Text)
            itm2.SubItems.Add(Temps.Text)
            itm2.SubItems.Add(Point.Text)
            itm2.SubItems.Add(Reste.Text)
            itm2.SubItems.Add(ResteOk.Text)
            itm2 = Nothing
        End If
        ' After logging, the per-question fields are cleared and the date refreshed for the next
        ' row; subject, lesson, level, Temps and ResteOk are kept.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing the answer may fire its TextChanged event; BtnReponse is disabled last, so it
        ' ends disabled whatever that event does.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""
        ' Opening the writer with only a path overwrites the file, so every save writes all
        ' ListView1 rows, including those loaded at start-up.
        Dim fichier As New StreamWriter(textfile1)
        For Each lstPdoit As ListViewItem In ListView1.Items
            ' Each row must have at least 15 columns, or SubItems(14) throws here.
            fichier.WriteLine(lstPdoit.Text & "|" & lstPdoit.SubItems.Item(1).Text & "|" & lstPdoit.SubItems.Item(2).Text & "|" & lstPdoit.SubItems.Item(3).Text & "|" & lstPdoit.SubItems.Item(4).Text & "|" & lstPdoit.SubItems.Item(5).Text & "|" & lstPdoit.SubItems.Item(6).Text & "|" & lstPdoit.SubItems.Item(7).Text & "|" & lstPdoit.SubItems.Item(8).Text & "|" & lstPdoit.SubItems.Item(9).Text & "|" & lstPdoit.SubItems.Item(10).Text & "|" & lstPdoit.SubItems.Item(11).Text & "|" & lstPdoit.SubItems.Item(12).Text & "|" & lstPdoit.SubItems.Item(13).Text & "|" & lstPdoit.SubItems.Item(14).Text)
        Next
        ' Close flushes the written lines to disk.
        fichier.Close()
        BtnReponse.Enabled = False
    End Sub
End Class
