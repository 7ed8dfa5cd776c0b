Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirTICN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Temps receives the seconds spent on a question (the time limit minus the remaining Chrono
    ''' value) and is written into column 11 of each logged row.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ResteOk and Reste are written as the last two columns (13 and 14) of each logged row; this
    ''' file only reads ResteOk, and Reste stays hidden.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 holds the question bank: column 0 is the question text shown in OperationFait, and
    ''' column 1 is the expected answer copied to Tampon1Ok.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' i is the index of the current question in ListView5; it is 0 until the first random draw, so
    ''' the read in Load before that draw takes row 0.
    ''' </summary>
    Dim i, d As Integer
    Dim item4 As ListViewItem
    ''' <summary>
    ''' reponseCoder and reponseOkCoder keep the Base64 ciphertext of the most recently logged typed
    ''' answer and expected answer.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Load fills the five lists and reads the subject, lesson and time limit from fixed cells;
    ''' then it draws the first question and starts the countdown, so the pupil can answer at once
    ''' without pressing BtnOperation.
    ''' </summary>
    Private Sub PrimaireDevoirTICN2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' All five files must load before the indexed reads further down; if a file fails to load,
        ' its list stays empty and the fixed-index reads on that list throw.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTICN2.txt", "|")
        ' Only level "2" is offered, and it is selected so that NiveauFait.Text has a value to
        ' write into column 4 of each logged row.
        NiveauFait.Items.Add("2")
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
        ' Date.Now is turned into text using the current culture and becomes column 0 of the next
        ' logged row; it is refreshed only after a row is logged, so each row carries the time the
        ' form loaded or the previous attempt ended.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These reads use fixed cells: Matiere.txt needs at least five lines, and Lecon.txt needs
        ' at least two lines, the second with five or more fields; otherwise these reads throw.
        MatiereFait.Text = ListView2.Items.Item(4).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(1).SubItems(4).Text
        ' This runs while i is still 0, so QuestionTICN2 briefly points at row 0; an empty
        ' QuestionTICN2.txt makes this line throw before the random draw.
        QuestionTICN2 = ListView5.Items(i)
        Timer1.Start()
        ' The time limit in seconds comes from row 0, column 2 of OptionResultat.txt, and
        ' Timer1_Tick counts Chrono down from it.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Randomize()
        Dim t As Integer
        ' Rnd returns a value in [0, 1) and Int truncates, so t is a whole number from 0 to 19;
        ' for example, Rnd 0.47 gives Int(9.4) = 9.
        t = Int(20 * (Rnd() + 0))
        ' Nombre2 lies in 1..100, and Nombre1 is Nombre2 times t, so Nombre1 is always a multiple
        ' of Nombre2 and is 0 when t is 0; for example, Nombre2 = 7 and t = 9 give Nombre1 = 63.
        ' The strings are multiplied through implicit numeric conversion.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * t
        i = ListView5.Items.Count
        ' Scaling Rnd by the question count picks a row from 0 to count − 1; with 12 questions and
        ' Rnd 0.5 the index is 6.
        i = Int(i * (Rnd() + 0))
        QuestionTICN2 = ListView5.Items(i)
        ' The question text shown here is also written into column 5 of the logged row.
        OperationFait.Text = QuestionTICN2.SubItems(0).Text
        ' Tampon1Ok holds the expected answer that BtnReponse_Click and Timer1_Tick compare
        ' against and log.
        Tampon1Ok.Text = QuestionTICN2.SubItems(1).Text

        ' This second block of settings puts the form in the answering state: the answer box is
        ' enabled, result images are hidden, the level is locked, and BtnReponse waits until the
        ' pupil types.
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
    ''' Reads a "|"-separated text file into ListView1, one item per line: the first field becomes
    ''' the item text and the remaining fields become subitems in order. It returns True when
    ''' reading ends without an exception and False otherwise; Load ignores the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fIoReader As StreamReader
        Dim StrBuff As String
        Dim ListItem As ListViewItem
        Dim ArrData() As String
        Dim alreadyin As New ArrayList
        Dim bRetVal As Boolean = False   ' return value
        Try
            StrBuff = ""
            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then sPath = Me.textfile1
            ' The separator argument is overwritten, so every call splits on "|".
            sSeperator = "|"
            ' Opening a missing file throws here, before the Exists check is reached; the Catch
            ' absorbs the exception, the method returns False, and the list stays empty.
            fIoReader = New StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    ' ReadLine returns Nothing at end of file, which ends the loop; an empty line
                    ' still yields one item with empty text, and a line with few fields gives an
                    ' item with few subitems, which later fixed-index reads can trip on.
                    StrBuff = fIoReader.ReadLine

                    If Not StrBuff Is Nothing Then
                        ' separate read line
                        ArrData = StrBuff.Split(sSeperator)
                        ' add list items
                        ListItem = New ListViewItem(ArrData)

                        ' add liste view item
                        ListView1.Items.Add(ListItem)

                    End If
                Loop While (Not StrBuff Is Nothing)

                fIoReader.Close()
            End If

            ' bRetVal becomes True only if every line was read without an error.
            bRetVal = True
        Catch exp As Exception
        End Try

        Return bRetVal

    End Function
    ''' <summary>
    ''' Uses the same parsing as Fill_TreeView, into ListView2, with textfile2 as the empty-path
    ''' fallback; Load takes the subject from row 4, column 0.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fIoReader As StreamReader
        Dim StrBuff As String
        Dim ListItem As ListViewItem
        Dim ArrData() As String
        Dim alreadyin As New ArrayList
        Dim bRetVal As Boolean = False   ' return value
        Try
            StrBuff = ""
            If Len(sPath) = 0 Then sPath = Me.textfile2
            sSeperator = "|"
            fIoReader = New StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    StrBuff = fIoReader.ReadLine

                    If Not StrBuff Is Nothing Then
                        ' separate read line
                        ArrData = StrBuff.Split(sSeperator)
                        ' add list items
                        ListItem = New ListViewItem(ArrData)

                        ' add liste view item
                        ListView2.Items.Add(ListItem)

                    End If
                Loop While (Not StrBuff Is Nothing)

                fIoReader.Close()
            End If

            bRetVal = True
        Catch exp As Exception
        End Try

        Return bRetVal

    End Function
    ''' <summary>
    ''' Uses the same parsing, into ListView3, with textfile3 as the fallback; Load takes the lesson
    ''' from row 1, column 4.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fIoReader As StreamReader
        Dim StrBuff As String
        Dim ListItem As ListViewItem
        Dim ArrData() As String
        Dim alreadyin As New ArrayList
        Dim bRetVal As Boolean = False   ' return value
        Try
            StrBuff = ""
            If Len(sPath) = 0 Then sPath = Me.textfile3
            sSeperator = "|"
            fIoReader = New StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    StrBuff = fIoReader.ReadLine

                    If Not StrBuff Is Nothing Then
                        ' separate read line
                        ArrData = StrBuff.Split(sSeperator)
                        ' add list items
                        ListItem = New ListViewItem(ArrData)

                        ' add liste view item
                        ListView3.Items.Add(ListItem)

                    End If
                Loop While (Not StrBuff Is Nothing)

                fIoReader.Close()
            End If

            bRetVal = True
        Catch exp As Exception
        End Try

        Return bRetVal

    End Function
    ''' <summary>
    ''' Uses the same parsing, into ListView4, with textfile4 as the fallback. Row 0 holds the
    ''' success observation, points and time limit in columns 0 to 2; row 1 holds the failure
    ''' observation and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fIoReader As StreamReader
        Dim StrBuff As String
        Dim ListItem As ListViewItem
        Dim ArrData() As String
        Dim alreadyin As New ArrayList
        Dim bRetVal As Boolean = False   ' return value
        Try
            StrBuff = ""
            If Len(sPath) = 0 Then sPath = Me.textfile4
            sSeperator = "|"
            fIoReader = New StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    StrBuff = fIoReader.ReadLine

                    If Not StrBuff Is Nothing Then
                        ' separate read line
                        ArrData = StrBuff.Split(sSeperator)
                        ' add list items
                        ListItem = New ListViewItem(ArrData)

                        ' add liste view item
                        ListView4.Items.Add(ListItem)

                    End If
                Loop While (Not StrBuff Is Nothing)

                fIoReader.Close()
            End If

            bRetVal = True
        Catch exp As Exception
        End Try

        Return bRetVal

    End Function
    ''' <summary>
    ''' Uses the same parsing, into ListView5, with textfile5 as the fallback; each row is one
    ''' question with its expected answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fIoReader As StreamReader
        Dim StrBuff As String
        Dim ListItem As ListViewItem
        Dim ArrData() As String
        Dim alreadyin As New ArrayList
        Dim bRetVal As Boolean = False   ' return value
        Try
            StrBuff = ""
            If Len(sPath) = 0 Then sPath = Me.textfile5
            sSeperator = "|"
            fIoReader = New StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    StrBuff = fIoReader.ReadLine

                    If Not StrBuff Is Nothing Then
                        ' separate read line
                        ArrData = StrBuff.Split(sSeperator)
                        ' add list items
                        ListItem = New ListViewItem(ArrData)

                        ' add liste view item
                        ListView5.Items.Add(ListItem)

                    End If
                Loop While (Not StrBuff Is Nothing)

                fIoReader.Close()
            End If

            bRetVal = True
        Catch exp As Exception
        End Try

        Return bRetVal

    End Function
    ''' <summary>
    ''' Grades the typed answer and logs the attempt as a 15-column row in ListView1. It then clears
    ''' the question fields and rewrites the whole log file, leaving BtnOperation as the way to the
    ''' next question.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        ' These copies come first because the comparison and the logged row both read them.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text
        ' This is a text comparison, not a numeric one, so " 63" or "63.0" counts as wrong when
        ' the expected text is "63"; the two If blocks test = and <>, so exactly one of them runs.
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
            ' A correct answer takes its observation and points from row 0 of ListView4.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            ' Elapsed seconds = limit − remaining Chrono, computed by implicit numeric conversion
            ' of both strings; with a 60-second limit and 45 seconds left, the result is 15.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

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
            ' A wrong answer takes its observation and points from row 1 instead; the time spent
            ' is computed the same way.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches build the same row, with columns 0 date, 1 user, 2 subject, 3 lesson, 4
        ' level, 5 question, 6 encrypted typed answer, 7 encrypted expected answer, 8 typed
        ' answer, 9 expected answer, 10 observation, 11 time, 12 points, 13 Reste and 14 ResteOk;
        ' the save loop below reads exactly these 15 columns.
        If ListView1.Items.Count = 0 Then
            Dim listItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            listItem.SubItems.Add(NomUtilisateur.Text)
            listItem.SubItems.Add(MatiereFait.Text)
            listItem.SubItems.Add(LessonFait.Text)
            listItem.SubItems.Add(NiveauFait.Text)
            listItem.SubItems.Add(OperationFait.Text)
            ' The answer is UTF-8 encoded and then DES-encrypted; key and IV are the same eight
            ' bytes taken from the eight-character literal, which matches the DES key size of 8
            ' bytes.
            Dim EncodeReponse As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim ClefReponse() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoDES As New DESCryptoServiceProvider()
            cryptoDES.Key = ClefReponse
            cryptoDES.IV = ClefReponse
            Dim crypt As ICryptoTransform = cryptoDES.CreateEncryptor
            ' With the provider's default PKCS7 padding, the output is rounded up to whole 8-byte
            ' blocks: a 2-byte answer gives 8 bytes, an 8-byte answer gives 16, and an empty
            ' answer still gives one 8-byte block.
            Dim rep As Byte() = crypt.TransformFinalBlock(EncodeReponse, 0, EncodeReponse.Length)
            ' Base64 text never contains "|", so the encrypted column cannot break the field split
            ' when the file is read back; 8 cipher bytes become 12 characters.
            reponseCoder = Convert.ToBase64String(rep)
            listItem.SubItems.Add(reponseCoder)
            ' The expected answer is encrypted with the same key and IV, so a correct answer
            ' produces identical Base64 in columns 6 and 7.
            Dim EncodeReponseOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim ClefReponseOk() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoDESOk As New DESCryptoServiceProvider()
            cryptoDESOk.Key = ClefReponseOk
            cryptoDESOk.IV = ClefReponseOk
            Dim cryptOk As ICryptoTransform = cryptoDESOk.CreateEncryptor
            Dim repOk As Byte() = cryptOk.TransformFinalBlock(EncodeReponseOk, 0, EncodeReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(repOk)
            listItem.SubItems.Add(reponseOkCoder)
            ' The plain copies follow the encrypted ones; a "|" typed in the answer would add an
            ' extra field when the file is read back, shifting every later column.
            listItem.SubItems.Add(EnonceFait.Text)
            listItem.SubItems.Add(ReponseEnonce.Text)
            listItem.SubItems.Add(Observation.Text)
            listItem.SubItems.Add(Temps.Text)
            listItem.SubItems.Add(Point.Text)
            listItem.SubItems.Add(Reste.Text)
            listItem.SubItems.Add(ResteOk.Text)
            listItem = Nothing
        Else
            Dim listItem2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            listItem2.SubItems.Add(NomUtilisateur.Text)
            listItem2.SubItems.Add(MatiereFait.Text)
            listItem2.SubItems.Add(LessonFait.Text)
            listItem2.SubItems.Add(NiveauFait.Text)
            listItem2.SubItems.Add(OperationFait.Text)

            Dim EncodeReponse As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim ClefReponse() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoDES As New DESCryptoServiceProvider()
            cryptoDES.Key = ClefReponse
            cryptoDES.IV = ClefReponse
            Dim crypt As ICryptoTransform = cryptoDES.CreateEncryptor
            Dim rep As Byte() = crypt.TransformFinalBlock(EncodeReponse, 0, EncodeReponse.Length)
            reponseCoder = Convert.ToBase64String(rep)
            listItem2.SubItems.Add(reponseCoder)
            Dim EncodeReponseOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim ClefReponseOk() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim cryptoDESOk As New DESCryptoServiceProvider()
            cryptoDESOk.Key = ClefReponseOk
            cryptoDESOk.IV = ClefReponseOk
            Dim cryptOk As ICryptoTransform = cryptoDESOk.CreateEncryptor
            Dim repOk As Byte() = cryptOk.TransformFinalBlock(EncodeReponseOk, 0, EncodeReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(repOk)
            listItem2.SubItems.Add(reponseOkCoder)
            listItem2.SubItems.Add(EnonceFait.Text)
            listItem2.SubItems.Add(ReponseEnonce.Text)
            listItem2.SubItems.Add(Observation.Text)
            listItem2.SubItems.Add(Temps.Text)
            listItem2.SubItems.Add(Point.Text)
            listItem2.SubItems.Add(Reste.Text)
            listItem2.SubItems.Add(ResteOk.Text)
            listItem2 = Nothing
        End If


        ' The resets run after the row is built because the row reads these controls; the
        ' timestamp is refreshed here for the next attempt.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing a non-empty Reponse raises TextChanged, which enables BtnReponse, so the
        ' disable at the end of this method must stay after these resets.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' StreamWriter overwrites textfile1, so every item in ListView1 is rewritten on each
        ' attempt; every row needs at least 15 columns, or SubItems(14) throws, and this includes
        ' rows that were read from the file.
        Dim sw1 As New StreamWriter(Me.textfile1)
        For Each item2 As ListViewItem In ListView1.Items
            sw1.WriteLine(item2.Text & "|" & item2.SubItems(1).Text & "|" & item2.SubItems(2).Text & "|" & item2.SubItems(3).Text & "|" & item2.SubItems(4).Text & "|" & item2.SubItems(5).Text & "|" & item2.SubItems(6).Text & "|" & item2.SubItems(7).Text & "|" & item2.SubItems(8).Text & "|" & item2.SubItems(9).Text & "|" & item2.SubItems(10).Text & "|" & item2.SubItems(11).Text & "|" & item2.SubItems(12).Text & "|" & item2.SubItems(13).Text & "|" & item2.SubItems(14).Text)

        Next
        sw1.Close()

        ' Blocks a second submission for the same question until BtnOperation draws a new one.
        BtnReponse.Enabled = False

    End Sub
    ''' <summary>
    ''' Starts a new question with the same draw as Load: it resets the countdown, generates new
    ''' numbers, picks a random row from ListView5, and returns the controls to the answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Randomize()
        Dim t As Integer
        t = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * t
        i = ListView5.Items.Count
        ' Each draw is independent of the previous one, so the same question can come up twice in
        ' a row.
        i = Int(i * (Rnd() + 0))
        QuestionTICN2 = ListView5.Items(i)
        OperationFait.Text = QuestionTICN2.SubItems(0).Text
        Tampon1Ok.Text = QuestionTICN2.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden, so it cannot be filled in from the screen; its text
        ' is cleared below.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
    ''' <summary>
    ''' Each tick lowers the remaining seconds by one; when the count reaches zero, the attempt is
    ''' recorded as failed in the same way as a wrong answer, logged and saved, and BtnOperation is
    ''' enabled again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text; -= converts it to a number and back, so non-numeric text
        ' makes this line throw.
        Chrono.Text -= 1
        ' Only an exact 0 ends the question, and the timer is stopped both here and on a submitted
        ' answer, so the count does not keep running below zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Whatever is in Reponse when time runs out is logged as the typed answer, even if it
            ' is empty.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' A timeout uses the failure row of ListView4, just like a wrong answer.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 at this point, so the logged time equals the full limit.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Builds the same 15-column row with the same encryption as BtnReponse_Click.
            If ListView1.Items.Count = 0 Then
                Dim listItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                listItem.SubItems.Add(NomUtilisateur.Text)
                listItem.SubItems.Add(MatiereFait.Text)
                listItem.SubItems.Add(LessonFait.Text)
                listItem.SubItems.Add(NiveauFait.Text)
                listItem.SubItems.Add(OperationFait.Text)
                Dim EncodeReponse As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim ClefReponse() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoDES As New DESCryptoServiceProvider()
                cryptoDES.Key = ClefReponse
                cryptoDES.IV = ClefReponse
                Dim crypt As ICryptoTransform = cryptoDES.CreateEncryptor
                Dim rep As Byte() = crypt.TransformFinalBlock(EncodeReponse, 0, EncodeReponse.Length)
                reponseCoder = Convert.ToBase64String(rep)
                listItem.SubItems.Add(reponseCoder)
                Dim EncodeReponseOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClefReponseOk() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoDESOk As New DESCryptoServiceProvider()
                cryptoDESOk.Key = ClefReponseOk
                cryptoDESOk.IV = ClefReponseOk
                Dim cryptOk As ICryptoTransform = cryptoDESOk.CreateEncryptor
                Dim repOk As Byte() = cryptOk.TransformFinalBlock(EncodeReponseOk, 0, EncodeReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(repOk)
                listItem.SubItems.Add(reponseOkCoder)
                listItem.SubItems.Add(EnonceFait.Text)
                listItem.SubItems.Add(ReponseEnonce.Text)
                listItem.SubItems.Add(Observation.Text)
                listItem.SubItems.Add(Temps.Text)
                listItem.SubItems.Add(Point.Text)
                listItem.SubItems.Add(Reste.Text)
                listItem.SubItems.Add(ResteOk.Text)
                listItem = Nothing
            Else
                Dim listItem2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                listItem2.SubItems.Add(NomUtilisateur.Text)
                listItem2.SubItems.Add(MatiereFait.Text)
                listItem2.SubItems.Add(LessonFait.Text)
                listItem2.SubItems.Add(NiveauFait.Text)
                listItem2.SubItems.Add(OperationFait.Text)

                Dim EncodeReponse As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim ClefReponse() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoDES As New DESCryptoServiceProvider()
                cryptoDES.Key = ClefReponse
                cryptoDES.IV = ClefReponse
                Dim crypt As ICryptoTransform = cryptoDES.CreateEncryptor
                Dim rep As Byte() = crypt.TransformFinalBlock(EncodeReponse, 0, EncodeReponse.Length)
                reponseCoder = Convert.ToBase64String(rep)
                listItem2.SubItems.Add(reponseCoder)
                Dim EncodeReponseOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClefReponseOk() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim cryptoDESOk As New DESCryptoServiceProvider()
                cryptoDESOk.Key = ClefReponseOk
                cryptoDESOk.IV = ClefReponseOk
                Dim cryptOk As ICryptoTransform = cryptoDESOk.CreateEncryptor
                Dim repOk As Byte() = cryptOk.TransformFinalBlock(EncodeReponseOk, 0, EncodeReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(repOk)
                listItem2.SubItems.Add(reponseOkCoder)
                listItem2.SubItems.Add(EnonceFait.Text)
                listItem2.SubItems.Add(ReponseEnonce.Text)
                listItem2.SubItems.Add(Observation.Text)
                listItem2.SubItems.Add(Temps.Text)
                listItem2.SubItems.Add(Point.Text)
                listItem2.SubItems.Add(Reste.Text)
                listItem2.SubItems.Add(ResteOk.Text)
                listItem2 = Nothing
            End If
            ' Applies the same reset and full file rewrite as after a submitted answer; the
            ' timestamp again moves forward for the next row.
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

            Dim sw1 As New StreamWriter(Me.textfile1)
            For Each item2 As ListViewItem In ListView1.Items
                sw1.WriteLine(item2.Text & "|" & item2.SubItems(1).Text & "|" & item2.SubItems(2).Text & "|" & item2.SubItems(3).Text & "|" & item2.SubItems(4).Text & "|" & item2.SubItems(5).Text & "|" & item2.SubItems(6).Text & "|" & item2.SubItems(7).Text & "|" & item2.SubItems(8).Text & "|" & item2.SubItems(9).Text & "|" & item2.SubItems(10).Text & "|" & item2.SubItems(11).Text & "|" & item2.SubItems(12).Text & "|" & item2.SubItems(13).Text & "|" & item2.SubItems(14).Text)

            Next
            sw1.Close()

            BtnReponse.Enabled = False
            ' In BtnReponse_Click, BtnOperation is enabled inside the grading blocks; on a timeout
            ' it is enabled here, after the save.
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Any change to the answer text, including a change made by code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
