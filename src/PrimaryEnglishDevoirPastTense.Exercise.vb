Imports System.IO

Partial Public Class PrimaryEnglishDevoirPastTense
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form opens. It loads five pipe-delimited files into ListView1 to
    ''' ListView5, fills the header labels from fixed rows of those lists, then starts the countdown
    ''' and draws the first random question. The later steps index straight into the lists, so a
    ''' missing file or a file with too few rows makes this handler throw.
    ''' </summary>
    Private Sub PrimaryEnglishDevoirPastTense_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 receives the saved history rows. Each answered or timed-out question appends
        ' one more row, and the whole list is then written back out.
        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView2 holds the subject rows; only its third row is read below.
        Call Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView3 holds the lesson rows; only its fifth row is read below.
        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 drives scoring. Row 0 gives the success observation, points and time limit in
        ' fields 0 to 2. Row 1 gives the failure observation and points.
        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 is the question bank; each row needs at least four fields.
        Call Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPastTense.txt")

        NiveauFait.Items.Add("Past Tense")
        ' Only one level is added, so index 0 selects it as the displayed text.
        NiveauFait.Text = NiveauFait.Items.Item(0)

        ' Everything is hidden or disabled first; most of these flags are set again below once a
        ' question has been drawn.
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


        ' The current date and time become text in the current culture's format and form column 0
        ' of every history row.
        DateDuJour.Text = System.DateTime.Now
        ' Copies the login shown on the Identification form, so that form must already hold the
        ' user's name.
        NomUtilisateur.Text = Identification.Login.Text

        ' Reads a fixed row, so Matiere.txt needs at least three lines.
        MatiereFait.Text = ListView2.Items.Item(2).SubItems(0).Text
        ' Reads the third field of the fifth row, so Lecon.txt needs at least five lines, and that
        ' line needs three pipe-separated fields.
        LessonFait.Text = ListView3.Items.Item(4).SubItems(2).Text

        ' Whatever this picks is replaced a few steps later by the random pick.
        EnglishQuestionDevoirPastTense = ListView5.Items.Item(i)

        Timer1.Start()
        ' Chrono starts at the time limit from row 0, field 2 of ListView4, and Timer1_Tick counts
        ' it down one per tick.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        ' Seeds Rnd from the system timer so each session draws a different sequence.
        Randomize()
        Dim Aleat1 As Integer
        ' Rnd returns a value in [0,1), so Aleat1 ranges over 0 to 19; for example, Rnd = 0.37
        ' gives Int(7.4) = 7.
        Aleat1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
        ' Nombre2 ranges over 1 to 100 and Nombre1 is a multiple of it. With Nombre2 = 43 and
        ' Aleat1 = 7, Nombre1 = 301; the label text is converted to a number implicitly.
        Nombre1.Text = (Nombre2.Text) * Aleat1

        i = ListView5.Items.Count()

        ' Scales the row count by Rnd to get an index from 0 to Count - 1; with 12 questions and
        ' Rnd = 0.8 this gives Int(9.6) = 9. An empty question bank makes the next line throw.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirPastTense = ListView5.Items.Item(i)
        ' The prompt shown is fields 0 and 1 of the chosen question row.
        OperationFait.Text = EnglishQuestionDevoirPastTense.SubItems(0).Text + EnglishQuestionDevoirPastTense.SubItems(1).Text
        ' Field 3 is the expected answer. It is kept in Tampon1Ok and later compared character for
        ' character with what the user typed.
        Tampon1Ok.Text = EnglishQuestionDevoirPastTense.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False

        ' Ready state: typing is allowed, but BtnReponse stays disabled until Reponse_TextChanged
        ' fires on the first keystroke.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = ""

        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Reads the file at sPath line by line and adds one ListView1 row per line, splitting each
    ''' line on the pipe character into the row's columns. It returns True when the read finishes.
    ''' Any exception, including a file that does not exist, is swallowed by the Catch and leaves
    ''' the result False. The Load handler discards the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Fill_TreeView = False

        Try
            'Open a File
            Dim sline As String = ""

            'Set path to file if none passed to function
            If Len(sPath) = 0 Then
                ' An empty path falls back to the form-level textfile1 value.
                sPath = textfile1

            End If

            ' The separator is forced to a pipe, so any value passed in is ignored.
            sSeperator = "|"


            ' Opening a path that does not exist throws here, before the Exists test, and control
            ' jumps to the Catch.
            Dim file As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then


                ' Details view with gridlines and full-row selection lets every split field show
                ' as its own column.
                ListView1.View = View.Details


                ListView1.GridLines = True

                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop; an empty file adds no rows.
                Do
                    sline = file.ReadLine


                    If Not sline Is Nothing Then

                        ' A line with no pipe becomes a one-column row; a line with a trailing
                        ' pipe gets an empty last field.
                        Dim data() As String = sline.Split(CChar(sSeperator))


                        ' The first array element becomes the row text and the rest become its
                        ' SubItems, so field n is SubItems(n).
                        Dim LVitem As New ListViewItem(data)


                        ListView1.Items.Add(LVitem)

                    End If
                Loop Until sline Is Nothing

                file.Close()
            End If


            ' Reached only when no exception was raised, whether or not rows were added.
            Fill_TreeView = True

        Catch ex As Exception


        End Try


    End Function

    ''' <summary>
    ''' Same reading logic as Fill_TreeView, filling ListView2 and falling back to textfile2 when
    ''' the path is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Fill_TreeView2 = False

        Try
            'Open a File
            Dim sline As String = ""

            'Set path to file if none passed to function
            If Len(sPath) = 0 Then
                sPath = textfile2

            End If

            sSeperator = "|"


            ' A missing file throws here and the function returns False with ListView2 left empty,
            ' which makes the Load handler's fixed-row read fail.
            Dim file As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then


                ListView2.View = View.Details


                ListView2.GridLines = True

                ListView2.FullRowSelect = True

                Do
                    sline = file.ReadLine


                    If Not sline Is Nothing Then

                        Dim data() As String = sline.Split(CChar(sSeperator))


                        Dim LVitem As New ListViewItem(data)


                        ListView2.Items.Add(LVitem)

                    End If
                Loop Until sline Is Nothing

                file.Close()
            End If


            Fill_TreeView2 = True

        Catch ex As Exception


        End Try


    End Function

    ''' <summary>
    ''' Same reading logic as Fill_TreeView, filling ListView3 and falling back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Fill_TreeView3 = False

        Try
            'Open a File
            Dim sline As String = ""

            'Set path to file if none passed to function
            If Len(sPath) = 0 Then
                sPath = textfile3

            End If

            sSeperator = "|"


            Dim file As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then


                ListView3.View = View.Details


                ListView3.GridLines = True

                ListView3.FullRowSelect = True

                Do
                    sline = file.ReadLine


                    If Not sline Is Nothing Then

                        Dim data() As String = sline.Split(CChar(sSeperator))


                        Dim LVitem As New ListViewItem(data)


                        ListView3.Items.Add(LVitem)

                    End If
                Loop Until sline Is Nothing

                file.Close()
            End If


            Fill_TreeView3 = True

        Catch ex As Exception


        End Try

    End Function

    ''' <summary>
    ''' Same reading logic as Fill_TreeView, filling ListView4 and falling back to textfile4. Its
    ''' first two rows supply the scoring values used by every answer path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Fill_TreeView4 = False

        Try
            'Open a File
            Dim sline As String = ""

            'Set path to file if none passed to function
            If Len(sPath) = 0 Then
                sPath = textfile4

            End If

            sSeperator = "|"


            Dim file As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then


                ListView4.View = View.Details


                ListView4.GridLines = True

                ListView4.FullRowSelect = True

                Do
                    sline = file.ReadLine


                    If Not sline Is Nothing Then

                        Dim data() As String = sline.Split(CChar(sSeperator))


                        Dim LVitem As New ListViewItem(data)


                        ListView4.Items.Add(LVitem)

                    End If
                Loop Until sline Is Nothing

                file.Close()
            End If


            Fill_TreeView4 = True

        Catch ex As Exception


        End Try


    End Function
    ''' <summary>
    ''' Same reading logic as Fill_TreeView, filling ListView5 (the question bank) and falling back
    ''' to textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Fill_TreeView5 = False

        Try
            'Open a File
            Dim sline As String = ""

            'Set path to file if none passed to function
            If Len(sPath) = 0 Then
                sPath = textfile5

            End If

            sSeperator = "|"


            Dim file As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then


                ListView5.View = View.Details


                ListView5.GridLines = True

                ListView5.FullRowSelect = True

                Do
                    sline = file.ReadLine


                    If Not sline Is Nothing Then

                        Dim data() As String = sline.Split(CChar(sSeperator))


                        Dim LVitem As New ListViewItem(data)


                        ListView5.Items.Add(LVitem)

                    End If
                Loop Until sline Is Nothing

                file.Close()
            End If


            Fill_TreeView5 = True

        Catch ex As Exception


        End Try


    End Function

    ''' <summary>
    ''' Grades the typed answer, stops the countdown, appends a 15-column history row to ListView1
    ''' and rewrites the history file from the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click

        ' The expected answer is revealed so it can be shown and stored next to the user's answer.
        ReponseOk.Text = Tampon1Ok.Text

        ' The full sentence is built from question fields 1 and 2 plus the answer. One copy uses
        ' the user's answer and one uses the expected answer, so the two can be compared side by
        ' side.
        EnonceFait.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + ReponseOk.Text

        ' The match is exact: case, spaces and punctuation must all agree with field 3.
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
            ' Enabling BtnOperation is how the user moves on to the next question.
            BtnOperation.Enabled = True

            ' A correct answer takes its observation and points from ListView4 row 0.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            ' Temps is the time used, found as limit minus remaining. With a 60 limit and Chrono
            ' at 45 it is 15. Both strings are converted to numbers for the subtraction.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - (Chrono.Text)

        End If

        ' The inequality is the exact complement of the test above, so exactly one of the two
        ' blocks runs.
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

            Reponse.Enabled = False

            ' A wrong answer takes its observation and points from ListView4 row 1, but the time
            ' limit still comes from row 0.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - (Chrono.Text)

        End If

        ' Both branches build the same row: date, user, subject, lesson, level, question, the two
        ' encrypted answers, the two sentences, observation, time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then
            Dim Lignev As ListViewItem
            Lignev = ListView1.Items.Add(DateDuJour.Text)
            Lignev.SubItems.Add(NomUtilisateur.Text)
            Lignev.SubItems.Add(MatiereFait.Text)
            Lignev.SubItems.Add(LessonFait.Text)
            Lignev.SubItems.Add(NiveauFait.Text)
            Lignev.SubItems.Add(OperationFait.Text)

            Dim messageinitial As String = Reponse.Text
            ' The user's answer is UTF-8 encoded and DES-encrypted, then stored as Base64, so the
            ' saved file does not hold it as plain text.
            Dim tampon As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitial)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            ' The same bytes serve as both Key and IV, so identical answer text always produces
            ' identical stored text. DES needs both to be 8 bytes long, or the setter throws.
            des.Key = key
            des.IV = key
            Dim encodageDES As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
            ' TransformFinalBlock pads to the 8-byte DES block. Even an empty answer yields one
            ' 8-byte block, which is 12 Base64 characters.
            Dim messageCrype As Byte() = encodageDES.TransformFinalBlock(tampon, 0, tampon.Length)
            reponseCoder = System.Convert.ToBase64String(messageCrype)
            Lignev.SubItems.Add(reponseCoder)

            Dim messageinitialOk As String = ReponseOk.Text
            ' The expected answer is encrypted the same way, so both stored answers can be
            ' reversed with the same key.
            Dim tamponOk As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitialOk)
            Dim keyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider
            desOk.Key = keyOk
            desOk.IV = keyOk
            Dim encodageDESOk As System.Security.Cryptography.ICryptoTransform = desOk.CreateEncryptor()
            Dim messageCrypeOk As Byte() = encodageDESOk.TransformFinalBlock(tamponOk, 0, tamponOk.Length)
            reponseOkCoder = System.Convert.ToBase64String(messageCrypeOk)
            Lignev.SubItems.Add(reponseOkCoder)
            ' The two sentences are stored in plain text after the encrypted fields.
            Lignev.SubItems.Add(EnonceFait.Text)
            Lignev.SubItems.Add(ReponseEnonce.Text)


            Lignev.SubItems.Add(Observation.Text)
            Lignev.SubItems.Add(Temps.Text)
            Lignev.SubItems.Add(Point.Text)
            Lignev.SubItems.Add(Reste.Text)
            Lignev.SubItems.Add(ResteOk.Text)
            Lignev = Nothing
        Else

            ' Identical to the branch above; the row layout must stay the same in both, because
            ' the writer below reads 15 fixed columns.
            Dim Lignev As ListViewItem
            Lignev = ListView1.Items.Add(DateDuJour.Text)
            Lignev.SubItems.Add(NomUtilisateur.Text)
            Lignev.SubItems.Add(MatiereFait.Text)
            Lignev.SubItems.Add(LessonFait.Text)
            Lignev.SubItems.Add(NiveauFait.Text)
            Lignev.SubItems.Add(OperationFait.Text)
            Dim messageinitiale As String = Reponse.Text
            Dim tampone As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitiale)
            Dim keye As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim debA As New System.Security.Cryptography.DESCryptoServiceProvider
            debA.Key = keye
            debA.IV = keye
            Dim encodageDESe As System.Security.Cryptography.ICryptoTransform = debA.CreateEncryptor()
            Dim messageCrypee As Byte() = encodageDESe.TransformFinalBlock(tampone, 0, tampone.Length)
            reponseCoder = System.Convert.ToBase64String(messageCrypee)
            Lignev.SubItems.Add(reponseCoder)

            Dim messageinitialeOk As String = ReponseOk.Text
            Dim tamponeOk As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitialeOk)
            Dim keyeOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desOke As New System.Security.Cryptography.DESCryptoServiceProvider
            desOke.Key = keyeOk
            desOke.IV = keyeOk
            Dim encodageDESeOk As System.Security.Cryptography.ICryptoTransform = desOke.CreateEncryptor()
            Dim messageCrypeeOk As Byte() = encodageDESeOk.TransformFinalBlock(tamponeOk, 0, tamponeOk.Length)
            reponseOkCoder = System.Convert.ToBase64String(messageCrypeeOk)
            Lignev.SubItems.Add(reponseOkCoder)

            Lignev.SubItems.Add(EnonceFait.Text)
            Lignev.SubItems.Add(ReponseEnonce.Text)
            Lignev.SubItems.Add(Observation.Text)
            Lignev.SubItems.Add(Temps.Text)
            Lignev.SubItems.Add(Point.Text)
            Lignev.SubItems.Add(Reste.Text)
            Lignev.SubItems.Add(ResteOk.Text)

            Lignev = Nothing
        End If

        ' Refreshes the timestamp so the next record carries its own time.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' Labels are cleared only after the row has copied their text; clearing them earlier would
        ' record empty fields.
        OperationFait.Text = ""

        ' Clearing Reponse raises Reponse_TextChanged when it held text, which re-enables
        ' BtnReponse. That is why the disable comes at the very end.
        Reponse.Text = ""

        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""


        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""

        Nombre1.Text = ""
        Nombre2.Text = ""


        ' The history file is recreated from scratch with every row in ListView1, not just the new
        ' one.
        Dim sw As New System.IO.StreamWriter(textfile1)
        For Each ligne As ListViewItem In ListView1.Items
            ' Every row, including rows loaded at start-up, needs at least 15 fields because
            ' SubItems are read up to index 14. Fields are joined with the same pipe the loader
            ' splits on.
            sw.WriteLine(ligne.Text & "|" & ligne.SubItems(1).Text & "|" & ligne.SubItems(2).Text _
       & "|" & ligne.SubItems(3).Text & "|" & ligne.SubItems(4).Text & "|" & ligne.SubItems(5).Text _
        & "|" & ligne.SubItems(6).Text & "|" & ligne.SubItems(7).Text & "|" & ligne.SubItems(8).Text _
         & "|" & ligne.SubItems(9).Text & "|" & ligne.SubItems(10).Text & "|" & ligne.SubItems(11).Text _
          & "|" & ligne.SubItems(12).Text & "|" & ligne.SubItems(13).Text & "|" & ligne.SubItems(14).Text)
        Next

        ' Closing flushes the buffered text to disk.
        sw.Close()

        ' Prevents a second submission for the same question until a new one is drawn and the user
        ' types again.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts the next question: restarts the countdown from the limit, draws a new random row and
    ''' returns the controls to the answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click


        Timer1.Start()
        ' Chrono is reset before the timer's first tick, so the full limit is available again.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Randomize()
        Dim Aleat1 As Integer
        Aleat1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
        Nombre1.Text = (Nombre2.Text) * Aleat1

        i = ListView5.Items.Count()

        ' Same index draw as at load: 0 to Count - 1, where a Rnd value of 0.5 over 10 rows gives
        ' 5.
        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirPastTense = ListView5.Items.Item(i)
        OperationFait.Text = EnglishQuestionDevoirPastTense.SubItems(0).Text + EnglishQuestionDevoirPastTense.SubItems(1).Text
        ' The new expected answer replaces the previous one before any grading can run.
        Tampon1Ok.Text = EnglishQuestionDevoirPastTense.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False

        ' The result pictures from the previous question are hidden, and only the answer box
        ' becomes active.
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden, so the user cannot see it.
        Reste.Enabled = True


        NiveauFait.Enabled = False

        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""

        ' Reponse was already cleared after the previous record, so this normally raises no
        ' TextChanged event.
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts the remaining time down by one on each tick. At zero it records the question as
    ''' failed with the same row layout and file rewrite as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decremented and written back as text.
        Chrono.Text -= 1

        ' This is a numeric comparison against the converted text, so it fires once the count
        ' reaches 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()


            ' On timeout the expected answer is revealed and whatever was typed so far is recorded
            ' as the user's answer.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + ReponseOk.Text

            ImageRater.Visible = True

            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False

            ' A timeout is scored with the failure values in ListView4 row 1.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so the recorded time equals the full limit.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - (Chrono.Text)

            ' Both branches again build the identical 15-column row, keeping the file format the
            ' loader and writer expect.
            If ListView1.Items.Count = 0 Then
                Dim Lignev As ListViewItem
                Lignev = ListView1.Items.Add(DateDuJour.Text)
                Lignev.SubItems.Add(NomUtilisateur.Text)
                Lignev.SubItems.Add(MatiereFait.Text)
                Lignev.SubItems.Add(LessonFait.Text)
                Lignev.SubItems.Add(NiveauFait.Text)
                Lignev.SubItems.Add(OperationFait.Text)

                Dim messageinitial As String = Reponse.Text
                ' An empty answer still encrypts to one padded block, so the stored field is never
                ' empty.
                Dim tampon As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitial)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
                des.Key = key
                des.IV = key
                Dim encodageDES As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
                Dim messageCrype As Byte() = encodageDES.TransformFinalBlock(tampon, 0, tampon.Length)
                reponseCoder = System.Convert.ToBase64String(messageCrype)
                Lignev.SubItems.Add(reponseCoder)

                Dim messageinitialOk As String = ReponseOk.Text
                Dim tamponOk As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitialOk)
                Dim keyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider
                desOk.Key = keyOk
                desOk.IV = keyOk
                Dim encodageDESOk As System.Security.Cryptography.ICryptoTransform = desOk.CreateEncryptor()
                Dim messageCrypeOk As Byte() = encodageDESOk.TransformFinalBlock(tamponOk, 0, tamponOk.Length)
                reponseOkCoder = System.Convert.ToBase64String(messageCrypeOk)
                Lignev.SubItems.Add(reponseOkCoder)

                Lignev.SubItems.Add(EnonceFait.Text)
                Lignev.SubItems.Add(ReponseEnonce.Text)

                Lignev.SubItems.Add(Observation.Text)
                Lignev.SubItems.Add(Temps.Text)
                Lignev.SubItems.Add(Point.Text)
                Lignev.SubItems.Add(Reste.Text)
                Lignev.SubItems.Add(ResteOk.Text)
                Lignev = Nothing
            Else

                Dim Lignev As ListViewItem
                Lignev = ListView1.Items.Add(DateDuJour.Text)
                Lignev.SubItems.Add(NomUtilisateur.Text)
                Lignev.SubItems.Add(MatiereFait.Text)
                Lignev.SubItems.Add(LessonFait.Text)
                Lignev.SubItems.Add(NiveauFait.Text)
                Lignev.SubItems.Add(OperationFait.Text)

                Dim messageinitiale As String = Reponse.Text
                Dim tampone As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitiale)
                Dim keye As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim debA As New System.Security.Cryptography.DESCryptoServiceProvider
                debA.Key = keye
                debA.IV = keye
                Dim encodageDESe As System.Security.Cryptography.ICryptoTransform = debA.CreateEncryptor()
                Dim messageCrypee As Byte() = encodageDESe.TransformFinalBlock(tampone, 0, tampone.Length)
                reponseCoder = System.Convert.ToBase64String(messageCrypee)
                Lignev.SubItems.Add(reponseCoder)

                Dim messageinitialeOk As String = ReponseOk.Text
                Dim tamponeOk As Byte() = System.Text.Encoding.UTF8.GetBytes(messageinitialeOk)
                Dim keyeOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desOke As New System.Security.Cryptography.DESCryptoServiceProvider
                desOke.Key = keyeOk
                desOke.IV = keyeOk
                Dim encodageDESeOk As System.Security.Cryptography.ICryptoTransform = desOke.CreateEncryptor()
                Dim messageCrypeeOk As Byte() = encodageDESeOk.TransformFinalBlock(tamponeOk, 0, tamponeOk.Length)
                reponseOkCoder = System.Convert.ToBase64String(messageCrypeeOk)
                Lignev.SubItems.Add(reponseOkCoder)

                Lignev.SubItems.Add(EnonceFait.Text)
                Lignev.SubItems.Add(ReponseEnonce.Text)
                Lignev.SubItems.Add(Observation.Text)
                Lignev.SubItems.Add(Temps.Text)
                Lignev.SubItems.Add(Point.Text)
                Lignev.SubItems.Add(Reste.Text)
                Lignev.SubItems.Add(ResteOk.Text)


                Lignev = Nothing
            End If


            ' Resets the timestamp and clears the labels only after the row has copied them.
            DateDuJour.Text = System.DateTime.Now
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


            ' Rewrites the whole history file, exactly as after a manual answer.
            Dim sw As New System.IO.StreamWriter(textfile1)
            For Each ligne As ListViewItem In ListView1.Items
                sw.WriteLine(ligne.Text & "|" & ligne.SubItems(1).Text & "|" & ligne.SubItems(2).Text _
                & "|" & ligne.SubItems(3).Text & "|" & ligne.SubItems(4).Text & "|" & ligne.SubItems(5).Text _
                & "|" & ligne.SubItems(6).Text & "|" & ligne.SubItems(7).Text & "|" & ligne.SubItems(8).Text _
                & "|" & ligne.SubItems(9).Text & "|" & ligne.SubItems(10).Text & "|" & ligne.SubItems(11).Text _
                & "|" & ligne.SubItems(12).Text & "|" & ligne.SubItems(13).Text & "|" & ligne.SubItems(14).Text)
            Next

            sw.Close()

            ' BtnReponse is disabled after Reponse is cleared, because clearing can re-enable it.
            ' BtnOperation is enabled so the user can request the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer text, including the first keystroke, enables the submit button.
    ''' Code that clears the box triggers it too, so callers disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
