Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirFrancaisAnglais
    Inherits Form

    ''' <summary>
    ''' Index into ListView5 of the current question; it is 0 until the first random pick.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Base64 forms of the encrypted given answer and expected answer, set each time an attempt is
    ''' recorded.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Loads the five data files into ListView1 to ListView5, reads the subject, lesson and
    ''' countdown from them, and starts the first translation question; fixed rows and columns are
    ''' read without checks, so the files' shape is a precondition.
    ''' </summary>
    Private Sub PrimaireDevoirFrancaisAnglais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 receives the saved history; new attempts are appended to it and the whole list
        ' is written back to this same file.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' In ListView4, row 0 scores a found answer and row 1 a missed one (observation in column
        ' 0, points in column 1), and row 0, column 2 is the starting countdown.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 is the question pool; each row needs at least three columns, read below.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionFrancaisAnglais.txt", "|")
        ' The only level offered; its text goes into column 4 of every history row.
        NiveauFait.Items.Add("Traduction Français-Anglais")
        NiveauFait.Text = NiveauFait.Items(0)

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
        ' Matiere.txt needs at least four lines and the first line of Lecon.txt at least four
        ' fields, or these lookups throw.
        MatiereFait.Text = ListView2.Items(3).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(3).Text
        ' Items(0) is read while i is still 0, so the question file must hold at least one row.
        QuestionFrancaisAnglais = ListView5.Items(i)
        ' Starting the timer before Chrono is set causes no early tick: Tick events run on the UI
        ' thread, so none fires until this Load handler returns.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        ' Randomize seeds Rnd from the system timer; nb lies in 0..19 and Nombre2 in 1..100, and
        ' Nombre1 is their product, so it is always a multiple of Nombre2, e.g. 12 times 7 = 84.
        Randomize()
        Dim nb As Integer = Int(20 * Rnd() + 0)
        Nombre2.Text = Int(100 * Rnd() + 0) + 1
        Nombre1.Text = Nombre2.Text * nb
        ' Rnd returns a value in [0, 1), so Int(Count * Rnd) picks a row from 0 to Count - 1; with
        ' 40 rows and Rnd 0.5 the pick is 20.
        i = ListView5.Items.Count
        i = Int(i * Rnd() + 0)
        QuestionFrancaisAnglais = ListView5.Items(i)
        ' Columns 0 and 2 joined form the shown task, column 1 is the expected translation kept in
        ' Tampon1Ok, and column 2 alone later prefixes the recorded statements.
        OperationFait.Text = QuestionFrancaisAnglais.SubItems(0).Text + QuestionFrancaisAnglais.SubItems(2).Text
        Tampon1Ok.Text = QuestionFrancaisAnglais.SubItems(1).Text
        ' Switches the form into answering mode: feedback hidden, answer box open, level locked
        ' while the countdown runs, and both answer fields emptied.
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
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Reads a '|'-separated text file into ListView1, one ListViewItem per line with field 0 as
    ''' its text and the rest as subitems, and returns True when no exception occurred.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arItems As New ArrayList
        Dim bDoneOK As Boolean = False

        Try
            Dim ln As ListViewItem
            Dim txt_rd As System.IO.StreamReader
            Dim a As String = ""
            Dim entryResults() As String

            ' An empty path falls back to textfile1; whatever separator is passed, '|' is used.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' If the file cannot be opened this constructor throws, the Catch returns False and
            ' ListView1 is left unchanged.
            txt_rd = New System.IO.StreamReader(sPath)
            ' read the file if it exists
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop; an empty line
                ' still adds an item with one empty field.
                Do
                    a = txt_rd.ReadLine()
                    If Not a Is Nothing Then
                        ' Split keeps empty fields, so "a||c" yields three columns; items are
                        ' appended, so a second call adds the same rows again.
                        entryResults = a.Split(sSeperator)
                        ln = New ListViewItem(entryResults)
                        ListView1.Items.Add(ln)
                    End If
                Loop Until a Is Nothing
                txt_rd.Close()
            End If
            ' Reached only when every step succeeded; any exception skips it and the function
            ' returns False.
            bDoneOK = True

        Catch e As Exception
            ' fail 
        End Try
        Return bDoneOK
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, into ListView2, falling back to textfile2; Load reads row 3
    ''' of this list as the subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arItems As New ArrayList
        Dim bDoneOK As Boolean = False

        Try
            Dim ln As ListViewItem
            Dim txt_rd As System.IO.StreamReader
            Dim a As String = ""
            Dim entryResults() As String

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            txt_rd = New System.IO.StreamReader(sPath)
            ' read the file if it exists
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    a = txt_rd.ReadLine()
                    If Not a Is Nothing Then
                        entryResults = a.Split(sSeperator)
                        ln = New ListViewItem(entryResults)
                        ListView2.Items.Add(ln)
                    End If
                Loop Until a Is Nothing
                txt_rd.Close()
            End If
            bDoneOK = True

        Catch e As Exception
            ' fail 
        End Try
        Return bDoneOK
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, into ListView3, falling back to textfile3; Load takes the
    ''' lesson from row 0, column 3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arItems As New ArrayList
        Dim bDoneOK As Boolean = False

        Try
            Dim ln As ListViewItem
            Dim txt_rd As System.IO.StreamReader
            Dim a As String = ""
            Dim entryResults() As String

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            txt_rd = New System.IO.StreamReader(sPath)
            ' read the file if it exists
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    a = txt_rd.ReadLine()
                    If Not a Is Nothing Then
                        entryResults = a.Split(sSeperator)
                        ln = New ListViewItem(entryResults)
                        ListView3.Items.Add(ln)
                    End If
                Loop Until a Is Nothing
                txt_rd.Close()
            End If
            bDoneOK = True

        Catch e As Exception
            ' fail 
        End Try
        Return bDoneOK
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, into ListView4, falling back to textfile4; this list holds
    ''' the scoring rows and the countdown start.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arItems As New ArrayList
        Dim bDoneOK As Boolean = False

        Try
            Dim ln As ListViewItem
            Dim txt_rd As System.IO.StreamReader
            Dim a As String = ""
            Dim entryResults() As String

            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            txt_rd = New System.IO.StreamReader(sPath)
            ' read the file if it exists
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    a = txt_rd.ReadLine()
                    If Not a Is Nothing Then
                        entryResults = a.Split(sSeperator)
                        ln = New ListViewItem(entryResults)
                        ListView4.Items.Add(ln)
                    End If
                Loop Until a Is Nothing
                txt_rd.Close()
            End If
            bDoneOK = True

        Catch e As Exception
            ' fail 
        End Try
        Return bDoneOK
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, into ListView5, falling back to textfile5; the rows read here
    ''' form the question pool.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arItems As New ArrayList
        Dim bDoneOK As Boolean = False

        Try
            Dim ln As ListViewItem
            Dim txt_rd As System.IO.StreamReader
            Dim a As String = ""
            Dim entryResults() As String

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            txt_rd = New System.IO.StreamReader(sPath)
            ' read the file if it exists
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    a = txt_rd.ReadLine()
                    If Not a Is Nothing Then
                        entryResults = a.Split(sSeperator)
                        ln = New ListViewItem(entryResults)
                        ListView5.Items.Add(ln)
                    End If
                Loop Until a Is Nothing
                txt_rd.Close()
            End If
            bDoneOK = True

        Catch e As Exception
            ' fail 
        End Try
        Return bDoneOK
    End Function

    ''' <summary>
    ''' Checks the typed translation against the expected one, shows found or missed feedback and
    ''' scores, appends the attempt to ListView1, clears the form and rewrites the history file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Both statements share the question's column 2 as prefix, so a history row shows "X =
        ' given" next to "X = expected".
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + Reponse.Text
        ReponseEnonce.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + ReponseOk.Text
        ' The match compares the whole text exactly; with Option Compare Binary, the default, a
        ' difference in case or an extra space makes it a miss.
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
            ' Row 0 of ListView4 scores a found answer; Temps is the starting count minus what
            ' remains, so 60 with 45 left gives 15.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' This test is the negation of the one above, so exactly one of the two blocks runs; a
        ' miss takes its observation and points from row 1.
        If Not Reponse.Text = Tampon1Ok.Text Then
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
        ' Each branch appends a 15-column history row; columns 13 and 14 take Reste and ResteOk,
        ' which this exercise keeps hidden.
        If ListView1.Items.Count = 0 Then
            Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            items.SubItems.Add(NomUtilisateur.Text)
            items.SubItems.Add(MatiereFait.Text)
            items.SubItems.Add(LessonFait.Text)
            items.SubItems.Add(NiveauFait.Text)
            items.SubItems.Add(OperationFait.Text)
            ' Each answer is UTF-8 encoded and DES-encrypted with one eight-byte key used as both
            ' Key and IV; default CBC with PKCS7 padding rounds up to whole 8-byte blocks, so even
            ' an empty answer yields 8 bytes, or 12 Base64 characters.
            Dim data As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
            Dim transformDes As New DESCryptoServiceProvider()
            transformDes.Key = key
            transformDes.IV = key
            Dim encryptor As ICryptoTransform = transformDes.CreateEncryptor()
            Dim encrypted As Byte() = encryptor.TransformFinalBlock(data, 0, data.Length)
            ' Base64 text has no '|', so this column cannot split into extra fields when
            ' Fill_TreeView reads the file back.
            reponseCoder = Convert.ToBase64String(encrypted)
            items.SubItems.Add(reponseCoder)
            Dim data1 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
            Dim transformDes1 As New DESCryptoServiceProvider()
            transformDes1.Key = key1
            transformDes1.IV = key1
            Dim encryptor1 As ICryptoTransform = transformDes1.CreateEncryptor()
            Dim encrypted1 As Byte() = encryptor1.TransformFinalBlock(data1, 0, data1.Length)
            reponseOkCoder = Convert.ToBase64String(encrypted1)
            items.SubItems.Add(reponseOkCoder)
            items.SubItems.Add(EnonceFait.Text)
            items.SubItems.Add(ReponseEnonce.Text)
            items.SubItems.Add(Observation.Text)
            items.SubItems.Add(Temps.Text)
            items.SubItems.Add(Point.Text)
            items.SubItems.Add(Reste.Text)
            items.SubItems.Add(ResteOk.Text)
            items = Nothing
        Else
            ' Same row layout as the branch above, added after the existing history.
            Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            items.SubItems.Add(NomUtilisateur.Text)
            items.SubItems.Add(MatiereFait.Text)
            items.SubItems.Add(LessonFait.Text)
            items.SubItems.Add(NiveauFait.Text)
            items.SubItems.Add(OperationFait.Text)
            Dim data As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
            Dim transformDes As New DESCryptoServiceProvider()
            transformDes.Key = key
            transformDes.IV = key
            Dim encryptor As ICryptoTransform = transformDes.CreateEncryptor()
            Dim encrypted As Byte() = encryptor.TransformFinalBlock(data, 0, data.Length)
            reponseCoder = Convert.ToBase64String(encrypted)
            items.SubItems.Add(reponseCoder)
            Dim data1 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
            Dim transformDes1 As New DESCryptoServiceProvider()
            transformDes1.Key = key1
            transformDes1.IV = key1
            Dim encryptor1 As ICryptoTransform = transformDes1.CreateEncryptor()
            Dim encrypted1 As Byte() = encryptor1.TransformFinalBlock(data1, 0, data1.Length)
            reponseOkCoder = Convert.ToBase64String(encrypted1)
            items.SubItems.Add(reponseOkCoder)
            items.SubItems.Add(EnonceFait.Text)
            items.SubItems.Add(ReponseEnonce.Text)
            items.SubItems.Add(Observation.Text)
            items.SubItems.Add(Temps.Text)
            items.SubItems.Add(Point.Text)
            items.SubItems.Add(Reste.Text)
            items.SubItems.Add(ResteOk.Text)
            items = Nothing
        End If
        ' The date and user are refreshed for the next attempt, and the per-attempt fields are
        ' emptied.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse; the button is
        ' disabled again at the end, after this point.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""
        ' Without append the writer replaces textfile1 with every ListView1 row joined by '|';
        ' each row, including those loaded at startup, must have 15 columns or SubItems(14)
        ' throws, and a '|' inside a stored statement adds a column when the file is read back.
        Dim writer As New StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            writer.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next item
        writer.Close()
        ' BtnOperation, enabled in both scoring blocks, is the way to the next question.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts a new question: resets the countdown from ListView4, draws new numbers and a random
    ''' row from ListView5, and reopens the answer box, with the same draws and ranges as in Load.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim nb As Integer = Int(20 * Rnd() + 0)
        Nombre2.Text = Int(100 * Rnd() + 0) + 1
        Nombre1.Text = Nombre2.Text * nb
        i = ListView5.Items.Count
        i = Int(i * Rnd() + 0)
        QuestionFrancaisAnglais = ListView5.Items(i)
        OperationFait.Text = QuestionFrancaisAnglais.SubItems(0).Text + QuestionFrancaisAnglais.SubItems(2).Text
        Tampon1Ok.Text = QuestionFrancaisAnglais.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden, so it takes no input in this exercise.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    ''' <summary>
    ''' Counts down once per tick; when the count reaches zero it scores the attempt as missed,
    ''' records it the way BtnReponse_Click does and rewrites the history file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and stored back, so "10" becomes "9";
        ' non-numeric text throws.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Stopping here keeps this block from running again for the same question.
            Timer1.Stop()
            ' The expected answer is revealed and both statements are built although nothing was
            ' submitted, using whatever text is in Reponse.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + Reponse.Text
            ReponseEnonce.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' A timeout is scored with row 1, the same as a wrong answer; since Chrono is 0, Temps
            ' equals the full starting count, e.g. 60 - 0 = 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Same row layout and encryption as in BtnReponse_Click.
            If ListView1.Items.Count = 0 Then
                Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                items.SubItems.Add(NomUtilisateur.Text)
                items.SubItems.Add(MatiereFait.Text)
                items.SubItems.Add(LessonFait.Text)
                items.SubItems.Add(NiveauFait.Text)
                items.SubItems.Add(OperationFait.Text)
                Dim data As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim transformDes As New DESCryptoServiceProvider()
                transformDes.Key = key
                transformDes.IV = key
                Dim encryptor As ICryptoTransform = transformDes.CreateEncryptor()
                Dim encrypted As Byte() = encryptor.TransformFinalBlock(data, 0, data.Length)
                reponseCoder = Convert.ToBase64String(encrypted)
                items.SubItems.Add(reponseCoder)
                Dim data1 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key1 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim transformDes1 As New DESCryptoServiceProvider()
                transformDes1.Key = key1
                transformDes1.IV = key1
                Dim encryptor1 As ICryptoTransform = transformDes1.CreateEncryptor()
                Dim encrypted1 As Byte() = encryptor1.TransformFinalBlock(data1, 0, data1.Length)
                reponseOkCoder = Convert.ToBase64String(encrypted1)
                items.SubItems.Add(reponseOkCoder)
                items.SubItems.Add(EnonceFait.Text)
                items.SubItems.Add(ReponseEnonce.Text)
                items.SubItems.Add(Observation.Text)
                items.SubItems.Add(Temps.Text)
                items.SubItems.Add(Point.Text)
                items.SubItems.Add(Reste.Text)
                items.SubItems.Add(ResteOk.Text)
                items = Nothing
            Else
                Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                items.SubItems.Add(NomUtilisateur.Text)
                items.SubItems.Add(MatiereFait.Text)
                items.SubItems.Add(LessonFait.Text)
                items.SubItems.Add(NiveauFait.Text)
                items.SubItems.Add(OperationFait.Text)
                Dim data As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim transformDes As New DESCryptoServiceProvider()
                transformDes.Key = key
                transformDes.IV = key
                Dim encryptor As ICryptoTransform = transformDes.CreateEncryptor()
                Dim encrypted As Byte() = encryptor.TransformFinalBlock(data, 0, data.Length)
                reponseCoder = Convert.ToBase64String(encrypted)
                items.SubItems.Add(reponseCoder)
                Dim data1 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key1 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim transformDes1 As New DESCryptoServiceProvider()
                transformDes1.Key = key1
                transformDes1.IV = key1
                Dim encryptor1 As ICryptoTransform = transformDes1.CreateEncryptor()
                Dim encrypted1 As Byte() = encryptor1.TransformFinalBlock(data1, 0, data1.Length)
                reponseOkCoder = Convert.ToBase64String(encrypted1)
                items.SubItems.Add(reponseOkCoder)
                items.SubItems.Add(EnonceFait.Text)
                items.SubItems.Add(ReponseEnonce.Text)
                items.SubItems.Add(Observation.Text)
                items.SubItems.Add(Temps.Text)
                items.SubItems.Add(Point.Text)
                items.SubItems.Add(Reste.Text)
                items.SubItems.Add(ResteOk.Text)
                items = Nothing
            End If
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
            ' The history is rewritten the same way as after a submitted answer.
            Dim writer As New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                writer.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next item
            writer.Close()
            ' Disabled after the clears above, which re-enabled it through Reponse_TextChanged;
            ' BtnOperation becomes the only way forward.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enables submission as soon as the answer text changes, including changes made by code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
