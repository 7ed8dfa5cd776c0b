Option Explicit On

Imports System.IO
Imports System.Text
Imports System.Threading.Thread
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirAccords
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form opens. It fills the five lists from the pipe-separated text files
    ''' under chemin, then sets up the first question straight away, so the learner can answer
    ''' without pressing BtnOperation. The setup block at the end follows the same steps as
    ''' BtnOperation_Click.
    ''' </summary>
    Private Sub PrimaryDevoirAccords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 receives the saved history rows. Load ignores the return values of the first
        ' four loaders, so a failed read leaves that list empty and loading goes on.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView4 holds the scoring rows. Row 0 gives the observation, the points and the
        ' countdown start for a right answer. Row 1 gives the observation and the points for a
        ' wrong or late answer.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' The question bank is the only load whose failure stops the form. Without it there is
        ' nothing to ask, so the form closes and the setup below, which indexes ListView5, is
        ' skipped.
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|") Then
            Me.Close()
            Exit Sub
        End If

        ' NiveauFait gets a single entry and is disabled further down, so the exercise has one
        ' fixed level. Its text is copied into every saved row.
        NiveauFait.Items.Add("Les accords")
        NiveauFait.Text = NiveauFait.Items(0)

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' Both buttons start disabled. BtnReponse is turned back on by Reponse_TextChanged once
        ' the learner types.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False

        ' The date and user are captured now for the first saved row. They are refreshed after
        ' each save, so every row carries its own time stamp.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' These read fixed positions: row 1, field 0 of the subject file, and row 11, field 1 of
        ' the lesson file. Those files therefore need at least 2 and 12 lines; with fewer, these
        ' indexers throw ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(11).SubItems(1).Text

        ' The row read here is replaced by the random draw below before any of its fields are
        ' used.
        QuestionAccord = ListView5.Items(i)

        ' The countdown starts from column 2 of scoring row 0. Timer1_Tick lowers Chrono by one
        ' per tick and closes the question when it reaches zero.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' Randomize reseeds from the system clock, so each session draws a different sequence.
        ' rand1 falls in 0..19 and Nombre2 in 1..100. For Rnd values 0.5 and 0.42 this gives rand1
        ' = 10, Nombre2 = 43 and Nombre1 = 430, with the text of Nombre2 converted implicitly for
        ' the multiplication.
        Randomize()
        Dim rand1 As Integer
        rand1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * rand1

        ' Rnd is at least 0 and below 1, so scaling the row count by it gives an index from 0 to
        ' Count - 1. With 8 questions and Rnd = 0.93, Int(7.44) = 7 picks the last row. An empty
        ' list leaves i at 0, and Items(0) throws.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionAccord = ListView5.Items(i)

        ' The prompt joins fields 0, 1, 2 and 4 of the question row. Field 3 is kept apart in
        ' Tampon1Ok as the expected answer, so every line of the question file needs at least five
        ' pipe-separated fields.
        OperationFait.Text = QuestionAccord.SubItems(0).Text & QuestionAccord.SubItems(1).Text & QuestionAccord.SubItems(2).Text & QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text

        ' This second reset puts the form into answering state: indicators and the masquer cover
        ' are hidden, the answer box is open, and both buttons stay off until something is typed.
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
        NiveauFait.Enabled = False
        Reste.Visible = False

        ' ReponseOk stays empty while a question is open. BtnReponse_Click copies the expected
        ' answer into it only at checking time.
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub


    ''' <summary>
    ''' Reads a text file line by line into ListView1, one ListViewItem per line. The first
    ''' pipe-separated field becomes the item text and the rest become subitems. Returns True when
    ''' the whole file was read; any exception, including a missing file, is swallowed and leaves
    ''' the result False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As String()
        Dim arr_ListView As New ArrayList

        Dim boolFill_TreeView As Boolean = False
        Dim lstItem As ListViewItem

        Dim myReadFile_TreeView As StreamReader
        Dim linetext As String

        Try
            linetext = ""

            ' An empty path falls back to the textfile1 field, the same file BtnReponse_Click
            ' rewrites after each answer.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten, so every call splits on "|" whatever the
            ' caller passes. CChar keeps that single character for Split.
            sSeperator = "|"

            ' A missing file makes this constructor throw FileNotFoundException, so the failure
            ' reaches the Catch and the function returns False.
            myReadFile_TreeView = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ' Details view with grid lines and full-row select lays the list out as a table,
                ' one column per field.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing only at end of file, which ends the loop. An empty line
                ' comes back as "" and still adds an item whose text is empty.
                Do
                    linetext = myReadFile_TreeView.ReadLine()

                    If Not linetext Is Nothing Then

                        ' A line with n separators yields n + 1 fields. For example, "a|b|c"
                        ' becomes item text "a" with subitems "b" and "c".
                        arr = linetext.Split(CChar(sSeperator))
                        lstItem = New ListViewItem(arr)
                        ListView1.Items.Add(lstItem)

                    End If
                Loop Until linetext Is Nothing

                myReadFile_TreeView.Close()

            End If

            ' Reached only when every step above ran without an exception.
            boolFill_TreeView = True

        Catch ex As Exception

        End Try

        Return boolFill_TreeView

    End Function


    ''' <summary>
    ''' Same reading steps, filling ListView2 and falling back to textfile2 on an empty path. Load
    ''' takes the subject name from field 0 of its row 1.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As String()
        Dim arr_ListView As New ArrayList

        Dim boolFill_TreeView As Boolean = False
        Dim lstItem As ListViewItem

        Dim myReadFile_TreeView As StreamReader
        Dim linetext As String

        Try
            linetext = ""

            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"

            myReadFile_TreeView = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    linetext = myReadFile_TreeView.ReadLine()

                    If Not linetext Is Nothing Then

                        arr = linetext.Split(CChar(sSeperator))
                        lstItem = New ListViewItem(arr)
                        ListView2.Items.Add(lstItem)

                    End If
                Loop Until linetext Is Nothing

                myReadFile_TreeView.Close()

            End If

            boolFill_TreeView = True

        Catch ex As Exception

        End Try

        Return boolFill_TreeView

    End Function

    ''' <summary>
    ''' Same reading steps, filling ListView3 and falling back to textfile3. Load takes the lesson
    ''' name from field 1 of its row 11.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As String()
        Dim arr_ListView As New ArrayList

        Dim boolFill_TreeView As Boolean = False
        Dim lstItem As ListViewItem

        Dim myReadFile_TreeView As StreamReader
        Dim linetext As String

        Try
            linetext = ""

            If Len(sPath) = 0 Then sPath = textfile3

            sSeperator = "|"

            myReadFile_TreeView = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    linetext = myReadFile_TreeView.ReadLine()

                    If Not linetext Is Nothing Then

                        arr = linetext.Split(CChar(sSeperator))
                        lstItem = New ListViewItem(arr)
                        ListView3.Items.Add(lstItem)

                    End If
                Loop Until linetext Is Nothing

                myReadFile_TreeView.Close()

            End If

            boolFill_TreeView = True

        Catch ex As Exception

        End Try

        Return boolFill_TreeView

    End Function


    ''' <summary>
    ''' Same reading steps, filling ListView4 and falling back to textfile4. The answer paths read
    ''' its rows 0 and 1 by position, so row 0 needs three fields and row 1 two.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As String()
        Dim arr_ListView As New ArrayList

        Dim boolFill_TreeView As Boolean = False
        Dim lstItem As ListViewItem

        Dim myReadFile_TreeView As StreamReader
        Dim linetext As String

        Try
            linetext = ""

            If Len(sPath) = 0 Then sPath = textfile4

            sSeperator = "|"

            myReadFile_TreeView = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    linetext = myReadFile_TreeView.ReadLine()

                    If Not linetext Is Nothing Then

                        arr = linetext.Split(CChar(sSeperator))
                        lstItem = New ListViewItem(arr)
                        ListView4.Items.Add(lstItem)

                    End If
                Loop Until linetext Is Nothing

                myReadFile_TreeView.Close()

            End If

            boolFill_TreeView = True

        Catch ex As Exception

        End Try

        Return boolFill_TreeView

    End Function


    ''' <summary>
    ''' Same reading steps, filling ListView5 and falling back to textfile5. It differs from the
    ''' other loaders by reporting the exception to the user, and Load closes the form when it
    ''' returns False.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As String()
        Dim arr_ListView As New ArrayList

        Dim boolFill_TreeView As Boolean = False
        Dim lstItem As ListViewItem

        Dim myReadFile_TreeView As StreamReader
        Dim linetext As String

        Try
            linetext = ""

            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"

            myReadFile_TreeView = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    linetext = myReadFile_TreeView.ReadLine()

                    If Not linetext Is Nothing Then

                        ' Each line becomes one question row. Load and BtnOperation_Click read
                        ' fields 0 to 4 of it; BtnReponse_Click and Timer1_Tick read fields 1 and
                        ' 4.
                        arr = linetext.Split(CChar(sSeperator))
                        lstItem = New ListViewItem(arr)
                        ListView5.Items.Add(lstItem)

                    End If
                Loop Until linetext Is Nothing

                myReadFile_TreeView.Close()

            End If

            boolFill_TreeView = True

        Catch ex As Exception
            ' Among the five loaders, this message box is the only visible sign of a load failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return boolFill_TreeView


    End Function

    ''' <summary>
    ''' Checks the typed answer against the stored one and shows the outcome. It then appends a
    ''' 15-column record to ListView1 and rewrites the history file with every row. Timer1_Tick
    ''' repeats the recording and saving steps when time runs out, so the row layout must match in
    ''' both places.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Both sentences are built from fields 1 and 4 of the question row around an answer:
        ' EnonceFait around what was typed, ReponseEnonce around the expected answer. They are
        ' stored side by side.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = QuestionAccord.SubItems(1).Text & Reponse.Text & QuestionAccord.SubItems(4).Text
        ReponseEnonce.Text = QuestionAccord.SubItems(1).Text & ReponseOk.Text & QuestionAccord.SubItems(4).Text

        ' The two tests are complements, so exactly one branch runs. The raw strings are compared
        ' with no trimming, so "abc " with a trailing space does not match "abc".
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
            ' BtnOperation becomes the way to the next question, and the answer box stays locked
            ' until then.
            BtnOperation.Enabled = True

            ' Row 0 of the scoring list supplies the observation and points for a right answer.
            ' Temps is the time used: with a limit of 60 and Chrono showing 45, it is 60 - 45 =
            ' 15, both texts being converted to numbers implicitly.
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
            Reponse.Enabled = False

            ' Row 1 supplies the observation and points for a wrong answer. The time used is still
            ' taken from the limit in row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' Both branches build the same fifteen columns: date, user, subject, lesson, level,
        ' prompt, the two encrypted answers, both sentences, observation, time, points, Reste and
        ' ResteOk. The save loop below reads them by index 0 to 14.
        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            ' The typed answer is UTF-8 encoded, DES-encrypted with the 8-byte literal as both key
            ' and IV, and stored as Base64. With the provider's default CBC mode and PKCS7
            ' padding, the ciphertext is rounded up to the next multiple of 8 bytes. A 5-byte
            ' answer gives 8 bytes and a 12-character string, and an empty answer still gives 8
            ' bytes.
            Dim sampleTextBytes_OK As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim MyDESKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoED1 As New DESCryptoServiceProvider

            cryptoED1.Key = MyDESKey
            cryptoED1.IV = MyDESKey
            Dim ict1 As ICryptoTransform = cryptoED1.CreateEncryptor
            Dim text1Crypte As Byte() = ict1.TransformFinalBlock(sampleTextBytes_OK, 0, sampleTextBytes_OK.Length)
            reponseCoder = Convert.ToBase64String(text1Crypte)
            item.SubItems.Add(reponseCoder)

            ' The expected answer goes through the same transform. Because key and IV are
            ' constant, equal answer texts produce equal stored strings.
            Dim sampleTextBytes2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim MyDESKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoED2 As New DESCryptoServiceProvider

            cryptoED2.Key = MyDESKey2
            cryptoED2.IV = MyDESKey2
            Dim ict2 As ICryptoTransform = cryptoED2.CreateEncryptor
            Dim text2Crypte As Byte() = ict2.TransformFinalBlock(sampleTextBytes2, 0, sampleTextBytes2.Length)
            reponseOkCoder = Convert.ToBase64String(text2Crypte)
            item.SubItems.Add(reponseOkCoder)

            ' The plain-text sentences follow the two encrypted columns, at positions 8 and 9.
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)

        Else
            ' Same column order as the branch above, which the save loop depends on.
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            Dim sampleTextBytes_OK As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim MyDESKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoED1 As New DESCryptoServiceProvider

            cryptoED1.Key = MyDESKey
            cryptoED1.IV = MyDESKey
            Dim ict1 As ICryptoTransform = cryptoED1.CreateEncryptor
            Dim text1Crypte As Byte() = ict1.TransformFinalBlock(sampleTextBytes_OK, 0, sampleTextBytes_OK.Length)
            reponseCoder = Convert.ToBase64String(text1Crypte)
            item.SubItems.Add(reponseCoder)

            Dim sampleTextBytes2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim MyDESKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoED2 As New DESCryptoServiceProvider

            cryptoED2.Key = MyDESKey2
            cryptoED2.IV = MyDESKey2
            Dim ict2 As ICryptoTransform = cryptoED2.CreateEncryptor
            Dim text2Crypte As Byte() = ict2.TransformFinalBlock(sampleTextBytes2, 0, sampleTextBytes2.Length)
            reponseOkCoder = Convert.ToBase64String(text2Crypte)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
        End If

        ' The working fields are cleared for the next question. The date and user are refreshed so
        ' the next row carries the time of its own check; Temps and ResteOk are left as they are.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse. The disable at
        ' the end of this method runs afterwards to undo that.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The writer is opened without append, so textfile1 is rewritten from scratch with every
        ' row in ListView1, including rows loaded at start-up. Each row must therefore have at
        ' least 15 columns, or SubItems(14) throws.
        Dim objWriter As New System.IO.StreamWriter(textfile1)

        For Each it As ListViewItem In ListView1.Items
            ' Field 8 is the typed sentence, and any "|" in it becomes a space so that the split
            ' in Fill_TreeView reads the same number of columns back. The encrypted columns are
            ' Base64, whose alphabet has no "|".
            objWriter.WriteLine(it.Text & "|" & it.SubItems(1).Text & "|" & it.SubItems(2).Text & "|" & it.SubItems(3).Text _
                                & "|" & it.SubItems(4).Text & "|" & it.SubItems(5).Text & "|" & it.SubItems(6).Text _
                                & "|" & it.SubItems(7).Text & "|" & it.SubItems(8).Text.Replace("|", " ") & "|" & it.SubItems(9).Text _
                                & "|" & it.SubItems(10).Text & "|" & it.SubItems(11).Text & "|" & it.SubItems(12).Text _
                                & "|" & it.SubItems(13).Text & "|" & it.SubItems(14).Text)
        Next
        objWriter.Close()
        ' Disabling here, after the clearing above, leaves the check button off until a new answer
        ' is typed.
        BtnReponse.Enabled = False

    End Sub


    ''' <summary>
    ''' Starts the next question: it restarts the countdown, draws new numbers and a new random
    ''' question row, and reopens the answer box. BtnReponse_Click and Timer1_Tick enable this
    ''' button once a question is closed.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()

        ' The countdown restarts from the full limit in column 2 of scoring row 0.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' Same draws as the Load setup: rand1 in 0..19, Nombre2 in 1..100, and Nombre1 a multiple
        ' of Nombre2.
        Randomize()
        Dim rand1 As Integer
        rand1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = Nombre2.Text * rand1

        ' The index runs from 0 to Count - 1, as in Load. The drawn row gives the prompt from
        ' fields 0, 1, 2 and 4 and the expected answer from field 3.
        i = ListView5.Items.Count

        i = Int(i * (Rnd() + 0))
        QuestionAccord = ListView5.Items(i)
        OperationFait.Text = QuestionAccord.SubItems(0).Text & QuestionAccord.SubItems(1).Text & QuestionAccord.SubItems(2).Text & QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        Reponse.Enabled = True
        ' Reste is enabled but stays hidden, and its text is cleared below.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ' Reponse is cleared after BtnReponse was disabled. Both paths that enable this button
        ' have already emptied Reponse, so its text does not change here.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub



    ''' <summary>
    ''' Counts down one unit per tick. Chrono.Text is converted to a number, lowered by one and
    ''' written back, so "30" becomes "29". At zero the question is closed as a failure, and the
    ''' same 15-column row is built, encrypted and saved as in BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1

        ' The test comes after the decrement, so a limit of 30 ends the question on the thirtieth
        ' tick.
        If Chrono.Text = 0 Then

            Timer1.Stop()

            ' Whatever has been typed so far, possibly nothing, goes into the sentence and into
            ' the encrypted answer column.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionAccord.SubItems(1).Text & Reponse.Text & QuestionAccord.SubItems(4).Text
            ReponseEnonce.Text = QuestionAccord.SubItems(1).Text & ReponseOk.Text & QuestionAccord.SubItems(4).Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            ' A timeout is always scored with failure row 1. Temps equals the full limit because
            ' Chrono is 0: 60 - 0 = 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Same fifteen columns in the same order as in BtnReponse_Click, since the save loop
            ' reads them by position.
            If ListView1.Items.Count = 0 Then
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                ' The same DES transform, key and IV as the check path, so a timed-out answer is
                ' stored in the same form.
                Dim sampleTextBytes_OK As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim MyDESKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoED1 As New DESCryptoServiceProvider

                cryptoED1.Key = MyDESKey
                cryptoED1.IV = MyDESKey
                Dim ict1 As ICryptoTransform = cryptoED1.CreateEncryptor
                Dim text1Crypte As Byte() = ict1.TransformFinalBlock(sampleTextBytes_OK, 0, sampleTextBytes_OK.Length)
                reponseCoder = Convert.ToBase64String(text1Crypte)
                item.SubItems.Add(reponseCoder)

                Dim sampleTextBytes2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim MyDESKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoED2 As New DESCryptoServiceProvider

                cryptoED2.Key = MyDESKey2
                cryptoED2.IV = MyDESKey2
                Dim ict2 As ICryptoTransform = cryptoED2.CreateEncryptor
                Dim text2Crypte As Byte() = ict2.TransformFinalBlock(sampleTextBytes2, 0, sampleTextBytes2.Length)
                reponseOkCoder = Convert.ToBase64String(text2Crypte)
                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)

            Else
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                Dim sampleTextBytes_OK As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim MyDESKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoED1 As New DESCryptoServiceProvider

                cryptoED1.Key = MyDESKey
                cryptoED1.IV = MyDESKey
                Dim ict1 As ICryptoTransform = cryptoED1.CreateEncryptor
                Dim text1Crypte As Byte() = ict1.TransformFinalBlock(sampleTextBytes_OK, 0, sampleTextBytes_OK.Length)
                reponseCoder = Convert.ToBase64String(text1Crypte)
                item.SubItems.Add(reponseCoder)

                Dim sampleTextBytes2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim MyDESKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoED2 As New DESCryptoServiceProvider

                cryptoED2.Key = MyDESKey2
                cryptoED2.IV = MyDESKey2
                Dim ict2 As ICryptoTransform = cryptoED2.CreateEncryptor
                Dim text2Crypte As Byte() = ict2.TransformFinalBlock(sampleTextBytes2, 0, sampleTextBytes2.Length)
                reponseOkCoder = Convert.ToBase64String(text2Crypte)
                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
            End If

            ' Same reset as after a checked answer. Clearing Reponse may enable BtnReponse through
            ' its TextChanged handler, which the disable below undoes.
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

            ' Rewrites textfile1 with every row of ListView1, as after a checked answer.
            Dim objWriter As New System.IO.StreamWriter(textfile1)

            For Each it As ListViewItem In ListView1.Items
                objWriter.WriteLine(it.Text & "|" & it.SubItems(1).Text & "|" & it.SubItems(2).Text & "|" & it.SubItems(3).Text _
                                    & "|" & it.SubItems(4).Text & "|" & it.SubItems(5).Text & "|" & it.SubItems(6).Text _
                                    & "|" & it.SubItems(7).Text & "|" & it.SubItems(8).Text.Replace("|", " ") & "|" & it.SubItems(9).Text _
                                    & "|" & it.SubItems(10).Text & "|" & it.SubItems(11).Text & "|" & it.SubItems(12).Text _
                                    & "|" & it.SubItems(13).Text & "|" & it.SubItems(14).Text)
            Next
            objWriter.Close()
            BtnReponse.Enabled = False
            ' No answer branch ran, so the next-question button is enabled here.
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text, including a clear done in code, enables the check button. The
    ''' handlers that clear Reponse disable the button again afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
