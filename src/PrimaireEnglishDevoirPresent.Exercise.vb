Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Security
Imports WMPLib

Partial Public Class PrimaireEnglishDevoirPresent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the question row last drawn from ListView5. It is a form field, so it starts at 0
    ''' on the first load and keeps the previous draw until a new one replaces it.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Base64 text of the encrypted typed answer and of the encrypted expected answer. Each
    ''' recording overwrites them, so they only ever hold the most recently saved pair.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String
    ''' <summary>
    ''' The ListView5 row behind the current question. Its sub-items 1 and 4 are read again when the
    ''' answer is checked or the time runs out, so it must stay unchanged between drawing a question
    ''' and recording it.
    ''' </summary>
    Dim EnglishQuestionDevoirArticle As ListViewItem

    ''' <summary>
    ''' Fills the five lists from their pipe-separated files, then reads fixed rows from them and
    ''' shows the first random question. The Fill calls must come first because every later line
    ''' indexes into ListView2 to ListView5, and a missing row there throws an exception.
    ''' </summary>
    Private Sub PrimaireEnglishDevoirPresent_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean results of the Fill functions are ignored here. A file that fails to load
        ' leaves its list empty, and the indexing further down then fails.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPresent.txt")

        '********** Definition Niveau
        NiveauFait.Items.Add("Present tense")
        ' The level list holds only this single entry. It is selected here and disabled further
        ' down, so every saved row carries the same level text.
        NiveauFait.Text = NiveauFait.Items(0)
        '************************
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        '******************
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        '******************
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Fixed positions: the subject code is row 3, column 1 of the subject file, and the lesson
        ' is row 4, column 3 of the lesson file. Files with fewer rows throw an exception here.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text ' definte code matiere du devoir
        LessonFait.Text = ListView3.Items(3).SubItems(2).Text
        ' i is still 0 at this point, so this picks the first question, which is then replaced
        ' below once a random index is drawn. ListView5 therefore needs at least one row.
        EnglishQuestionDevoirArticle = ListView5.Items(i)

        Timer1.Start()

        ' Column 3 of the first OptionResultat row is the starting countdown value. The same cell
        ' is later used to compute the elapsed time.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()

        Dim multiplicateur As Integer
        ' Rnd returns a value from 0 up to but not including 1, so multiplicateur ranges from 0 to
        ' 19 and Nombre2 from 1 to 100. For example, draws of 0.37 and 0.52 give 7 and 53, so
        ' Nombre1 becomes 371.
        multiplicateur = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = CDbl(Nombre2.Text) * multiplicateur

        i = ListView5.Items.Count ' nombre article
        ' Scaling the row count by Rnd and truncating yields an index from 0 to Count - 1. For
        ' example, 12 rows and a draw of 0.9 give index 10.
        i = Int(i * (Rnd() + 0)) ' position hasard article

        EnglishQuestionDevoirArticle = ListView5.Items(i)
        ' The displayed question joins columns 1, 2, 3 and 5 of the row with no separators. Column
        ' 4 is left out because it is the answer to find.
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ' The expected answer is kept in this hidden buffer. It is compared with the typed text
        ' and is copied into ReponseOk only once the attempt is over.
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        '******************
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
    ''' Reads a text file line by line and adds one ListView1 row per line. The first pipe-separated
    ''' field becomes the row text and the rest become sub-items. It returns True only if the whole
    ''' read finishes without an exception; any exception is swallowed and the result stays False.
    ''' </summary>
    Private Function Fill_TreeView(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim arr() As String
        Dim arlItems As New ArrayList
        Dim item As ListViewItem
        Dim stReader As StreamReader
        Dim strLine As String
        Fill_TreeView = False
        Try
            strLine = ""
            ' An empty path falls back to textfile1, a value set outside this form.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so callers cannot choose another delimiter.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' lands in the Catch. ListView1 then stays empty and the function returns False.
            stReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    strLine = stReader.ReadLine
                    If strLine IsNot Nothing Then
                        ' Split receives the one-character separator as a Char. Empty fields are
                        ' kept, so a line such as "a||b" yields three columns.
                        arr = strLine.Split(sSeperator)
                        item = New ListViewItem(arr)
                        ListView1.Items.Add(item)
                    End If
                Loop Until strLine Is Nothing
                stReader.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reader as Fill_TreeView, but it fills ListView2 and falls back to textfile2. Load later
    ''' reads row 3 of this list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim arr() As String
        Dim arlItems As New ArrayList
        Dim item As ListViewItem
        Dim stReader As StreamReader
        Dim strLine As String
        Fill_TreeView2 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            stReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    strLine = stReader.ReadLine
                    If strLine IsNot Nothing Then
                        arr = strLine.Split(sSeperator)
                        item = New ListViewItem(arr)
                        ListView2.Items.Add(item)
                    End If
                Loop Until strLine Is Nothing
                stReader.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reader as Fill_TreeView, but it fills ListView3 and falls back to textfile3. Load later
    ''' reads column 3 of row 4 from this list.
    ''' </summary>
    Private Function Fill_TreeView3(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim arr() As String
        Dim arlItems As New ArrayList
        Dim item As ListViewItem
        Dim stReader As StreamReader
        Dim strLine As String
        Fill_TreeView3 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            stReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    strLine = stReader.ReadLine
                    If strLine IsNot Nothing Then
                        arr = strLine.Split(sSeperator)
                        item = New ListViewItem(arr)
                        ListView3.Items.Add(item)
                    End If
                Loop Until strLine Is Nothing
                stReader.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Same reader as Fill_TreeView, but it fills ListView4 and falls back to textfile4. Row 1
    ''' holds the success remark, points and time limit; row 2 holds the failure remark and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim arr() As String
        Dim arlItems As New ArrayList
        Dim item As ListViewItem
        Dim stReader As StreamReader
        Dim strLine As String
        Fill_TreeView4 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            stReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    strLine = stReader.ReadLine
                    If strLine IsNot Nothing Then
                        arr = strLine.Split(sSeperator)
                        item = New ListViewItem(arr)
                        ListView4.Items.Add(item)
                    End If
                Loop Until strLine Is Nothing
                stReader.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same reader as Fill_TreeView, but it fills ListView5 and falls back to textfile5. Each row
    ''' is one question whose column 4 is the expected answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim arr() As String
        Dim arlItems As New ArrayList
        Dim item As ListViewItem
        Dim stReader As StreamReader
        Dim strLine As String
        Fill_TreeView5 = False
        Try
            strLine = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            stReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    strLine = stReader.ReadLine
                    If strLine IsNot Nothing Then
                        arr = strLine.Split(sSeperator)
                        item = New ListViewItem(arr)
                        ListView5.Items.Add(item)
                    End If
                Loop Until strLine Is Nothing
                stReader.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Checks the typed answer, shows the outcome, appends a 15-column record to ListView1 and
    ''' rewrites the whole results file. It then clears the fields so BtnOperation can draw the next
    ''' question.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' Both sentences are rebuilt from columns 2 and 5 of the question row around an answer:
        ' the first with the pupil's text, the second with the expected text. Column 3, which was
        ' shown in the question, is dropped from both.
        EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text

        ' This is plain string equality, so a trailing space or different letters count as a wrong
        ' answer.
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
            ' Row 1 of OptionResultat supplies the success remark and the points awarded.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Both operands are strings, and the late-bound subtraction converts them to numbers.
            ' A limit of "30" with "12" left on the chrono stores "18" as the time used.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
        ' This condition is the exact complement of the one above, so exactly one outcome block
        ' runs per click.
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
            ' Row 2 of OptionResultat supplies the failure remark and points. The time is still
            ' measured against the limit in row 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        '*********************************************************************

        If ListView1.Items.Count = 0 Then
            ' Both branches of this If add an identical row, so a new record is appended whether
            ' or not ListView1 already had rows. The column order built here must match the 15
            ' fields written to the file below.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                Dim reponseCode As Byte()
                ' The typed answer is turned into UTF-8 bytes before encryption, so accented
                ' letters survive the round trip.
                reponseCode = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                ' DES takes an 8-byte key, which this literal supplies. The same bytes are reused
                ' as the IV, so anything reading column 7 back must use the same key and IV.
                Dim Cles As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim Crypto As New DESCryptoServiceProvider
                Crypto.Key = Cles
                Crypto.IV = Cles
                Dim Crypter As ICryptoTransform = Crypto.CreateEncryptor()
                ' With the provider's default PKCS7 padding, the output is rounded up to whole
                ' 8-byte blocks. An answer of 5 bytes, or even an empty one, becomes 8 cipher
                ' bytes, which is 12 Base64 characters.
                Dim CryptBytes As Byte() = Crypter.TransformFinalBlock(reponseCode, 0, reponseCode.Length)
                reponseCoder = Convert.ToBase64String(CryptBytes)


                ' Column 7 holds the encrypted typed answer.
                .SubItems.Add(reponseCoder)

                Dim reponseOkCode As Byte()
                ' The expected answer is encrypted the same way and stored in column 8, next to
                ' the pupil's answer.
                reponseOkCode = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClesOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim CryptoOk As New DESCryptoServiceProvider
                CryptoOk.Key = ClesOk
                CryptoOk.IV = ClesOk
                Dim CrypterOk As ICryptoTransform = CryptoOk.CreateEncryptor()
                Dim CryptBytesOk As Byte() = CrypterOk.TransformFinalBlock(reponseOkCode, 0, reponseOkCode.Length)
                reponseOkCoder = Convert.ToBase64String(CryptBytesOk)

                .SubItems.Add(reponseOkCoder)
                ' Columns 9 to 15 hold, in order: the pupil's sentence, the correct sentence, the
                ' remark, the time used, the points, and the two remaining-value labels.
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            '/// 18/01/2014
            With ListView1.Items.Add(DateDuJour.Text)
                ' Identical to the branch above; see the notes there for the column layout and
                ' encryption.
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                Dim reponseCode As Byte()
                reponseCode = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim Cles As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim Crypto As New DESCryptoServiceProvider
                Crypto.Key = Cles
                Crypto.IV = Cles
                Dim Crypter As ICryptoTransform = Crypto.CreateEncryptor()
                Dim CryptBytes As Byte() = Crypter.TransformFinalBlock(reponseCode, 0, reponseCode.Length)
                reponseCoder = Convert.ToBase64String(CryptBytes)


                .SubItems.Add(reponseCoder)

                Dim reponseOkCode As Byte()
                reponseOkCode = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClesOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim CryptoOk As New DESCryptoServiceProvider
                CryptoOk.Key = ClesOk
                CryptoOk.IV = ClesOk
                Dim CrypterOk As ICryptoTransform = CryptoOk.CreateEncryptor()
                Dim CryptBytesOk As Byte() = CrypterOk.TransformFinalBlock(reponseOkCode, 0, reponseOkCode.Length)
                reponseOkCoder = Convert.ToBase64String(CryptBytesOk)

                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With '/// 
        End If
        '*************************************************************************
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' '******************
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        '**************************************************
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""

        '*****************************************************************
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The whole list is written back rather than appended. Every row, including rows loaded at
        ' startup, must have 15 columns, or the SubItems(14) access throws.
        Dim tw1 As TextWriter = New StreamWriter(textfile1)
        ' Each row becomes one line of 15 pipe-joined fields, the same format Fill_TreeView reads
        ' back.
        For Each item As ListViewItem In ListView1.Items
            ' write a line of text to the file
            tw1.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        ' close the stream
        tw1.Close()
        ' Clearing Reponse above raised TextChanged, which re-enabled this button, so it has to be
        ' disabled after the clearing, not before.
        BtnReponse.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts the next attempt: it resets the countdown, draws a new random question and re-enables
    ''' typing. It repeats the selection steps of the Load handler without reloading the files.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' The countdown restarts from the limit in row 1 of OptionResultat, not from the value the
        ' previous attempt stopped at.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()

        Dim multiplicateur As Integer
        multiplicateur = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = CDbl(Nombre2.Text) * multiplicateur

        i = ListView5.Items.Count ' nombre article
        ' Same draw as in Load, giving an index from 0 to Count - 1. Repeats are possible because
        ' nothing tracks which questions were already asked.
        i = Int(i * (Rnd() + 0)) ' position hasard article

        EnglishQuestionDevoirArticle = ListView5.Items(i)

        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ' The buffer is replaced only here and in Load, so BtnReponse always compares against the
        ' most recently drawn question.
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden, and its text is cleared below, so its recorded column
        ' is empty unless something else fills it.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
    ''' <summary>
    ''' Counts the chrono down by one on each tick. When it reaches 0, the current question is
    ''' recorded as a failure, using the same record layout and file rewrite as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The late-bound subtraction converts the text to a number and back to a string, so Chrono
        ' must always contain a number.
        Chrono.Text -= 1
        ' The check is for exactly 0. A typed answer stops the timer before this point, so a
        ' question is recorded once, either by the button or by the timeout.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer is revealed just as in BtnReponse_Click, so both sentences can
            ' be rebuilt for the record.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
            ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
            ImageRater.Visible = True
            ' On timeout, the TempsFini label is shown instead of TexteRater, which lets the pupil
            ' tell a timeout from a wrong answer.
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' A timeout always counts as a failure and uses row 2 of OptionResultat, even if the
            ' typed text happened to match the answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Because Chrono is 0 here, the time used equals the full limit; for example, "30" -
            ' "0" stores 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            '*********************************************************************

            If ListView1.Items.Count = 0 Then
                ' Same two identical branches and 15-column record as in BtnReponse_Click. The
                ' typed text saved here is whatever was in Reponse when the time ran out.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim reponseCode As Byte()
                    ' Same encryption as in BtnReponse_Click, giving column 7 for the typed answer
                    ' and column 8 for the expected one.
                    reponseCode = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim Cles As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim Crypto As New DESCryptoServiceProvider
                    Crypto.Key = Cles
                    Crypto.IV = Cles
                    Dim Crypter As ICryptoTransform = Crypto.CreateEncryptor()
                    Dim CryptBytes As Byte() = Crypter.TransformFinalBlock(reponseCode, 0, reponseCode.Length)
                    reponseCoder = Convert.ToBase64String(CryptBytes)


                    .SubItems.Add(reponseCoder)

                    Dim reponseOkCode As Byte()
                    reponseOkCode = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim ClesOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim CryptoOk As New DESCryptoServiceProvider
                    CryptoOk.Key = ClesOk
                    CryptoOk.IV = ClesOk
                    Dim CrypterOk As ICryptoTransform = CryptoOk.CreateEncryptor()
                    Dim CryptBytesOk As Byte() = CrypterOk.TransformFinalBlock(reponseOkCode, 0, reponseOkCode.Length)
                    reponseOkCoder = Convert.ToBase64String(CryptBytesOk)

                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With
            Else
                '/// 18/01/2014
                With ListView1.Items.Add(DateDuJour.Text)
                    ' Identical to the branch above.
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim reponseCode As Byte()
                    reponseCode = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim Cles As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim Crypto As New DESCryptoServiceProvider
                    Crypto.Key = Cles
                    Crypto.IV = Cles
                    Dim Crypter As ICryptoTransform = Crypto.CreateEncryptor()
                    Dim CryptBytes As Byte() = Crypter.TransformFinalBlock(reponseCode, 0, reponseCode.Length)
                    reponseCoder = Convert.ToBase64String(CryptBytes)


                    .SubItems.Add(reponseCoder)

                    Dim reponseOkCode As Byte()
                    reponseOkCode = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim ClesOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim CryptoOk As New DESCryptoServiceProvider
                    CryptoOk.Key = ClesOk
                    CryptoOk.IV = ClesOk
                    Dim CrypterOk As ICryptoTransform = CryptoOk.CreateEncryptor()
                    Dim CryptBytesOk As Byte() = CrypterOk.TransformFinalBlock(reponseOkCode, 0, reponseOkCode.Length)
                    reponseOkCoder = Convert.ToBase64String(CryptBytesOk)

                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With '/// 
            End If
            '*************************************************************************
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
            ' The full results file is rewritten, including the row just added, with the same
            ' 15-field line format.
            Dim tw1 As TextWriter = New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                ' write a line of text to the file
                tw1.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            ' close the stream
            tw1.Close()
            ' This disable must follow the clearing of Reponse, which re-enabled the button
            ' through TextChanged. BtnOperation is then offered to continue.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any edit of the answer box, including the clearing done after recording, enables the check
    ''' button. That is why callers disable it again afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
