Imports System.IO ' lire écrire un fichier 
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirPastParticiple
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads five |-separated files into ListView1 to ListView5, fills the header fields, and then
    ''' draws the first question as BtnOperation_Click does, so the exercise starts as soon as the
    ''' form opens. The fixed lookups that follow need ListView2 to have at least 3 rows, ListView3
    ''' at least 6, ListView4 at least 2, and ListView5 at least one. A file that cannot be opened
    ''' leaves its list empty, and the first lookup into that list throws.
    ''' </summary>
    Private Sub C1DevoirPastParticiple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each path is built from chemin. The Fill functions return False instead of raising when
        ' a file cannot be read, and Load ignores that result.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPastParticiple.txt", "|")

        ' Only one level is offered here, so index 0 is selected. Grading and the timeout do not
        ' branch on the level.
        NiveauFait.Items.Add("Past Participle")
        NiveauFait.Text = NiveauFait.Items.Item(0)
        ' Initial hidden state; most of it is overridden below once the first question is drawn.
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
        ' DateDuJour and NomUtilisateur become the first two columns of every recorded row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from row 2, column 0 of ListView2, and the lesson from row 5, column 2
        ' of ListView3.
        MatiereFait.Text = ListView2.Items.Item(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(5).SubItems(2).Text
        ' Uses whatever value i holds now. The current question is replaced below once i is drawn
        ' at random.
        EnglishQuestionDevoirPastParticiple = ListView5.Items.Item(i)
        ' The countdown starts from row 0, column 2 of ListView4, the same cell later used to
        ' compute elapsed time.
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text


        ' Randomize seeds Rnd from the system timer. nbMaximum falls in 0..19 and Nombre2 in
        ' 1..100, so Nombre1 is a multiple of Nombre2 between 0 and 1900. For example, draws of
        ' 0.37 and 0.42 give nbMaximum 7, Nombre2 43 and Nombre1 301.
        Randomize()
        Dim maximum As Single = 20
        Dim nbMaximum As Integer = Int(maximum * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * nbMaximum
        ' Int(Count * Rnd) picks a row in 0..Count-1 because Rnd is always below 1. With 40
        ' questions and a draw of 0.995, i is 39. An empty question list makes the lookup throw.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirPastParticiple = ListView5.Items.Item(i)
        ' Question columns: 0 and 1 form the prompt shown in OperationFait, 1 and 2 prefix the
        ' sentence, and 3 is the expected answer kept in Tampon1Ok for comparison.
        OperationFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(0).Text & EnglishQuestionDevoirPastParticiple.SubItems(1).Text
        Tampon1Ok.Text = EnglishQuestionDevoirPastParticiple.SubItems(3).Text
        ' Answering state: the answer box is enabled, result indicators are hidden, and both
        ' buttons are off until the pupil types or the attempt ends.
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
    ''' Reads a file line by line into ListView1, one item per line, with the first |-separated
    ''' field as the item text and the rest as subitems. The separator argument is always replaced
    ''' by |, and an empty path falls back to textfile1. The StreamReader is opened before the
    ''' existence check, so a missing file throws, is swallowed by the empty Catch, and leaves the
    ''' result False. Rows are appended, so a second call duplicates them.
    ''' </summary>
    Private Function Fill_TreeView _
  (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
    , Optional ByVal sSeperator As String = "|" _
    ) As Boolean

        Fill_TreeView = False
        Dim strSplit() As String
        Dim arrValues As New ArrayList
        Dim imgItem As ListViewItem
        Dim sFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            sFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details

                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' The loop tests at the end. ReadLine returns Nothing at end of file, which adds
                ' no item and ends the loop, while an empty line still adds an item with empty
                ' text.
                Do
                    sLine = sFile.ReadLine

                    If Not sLine Is Nothing Then
                        ' Splits on the single | character; for example, a|b|c gives item text a
                        ' with subitems b and c.
                        strSplit = sLine.Split(sSeperator)
                        imgItem = New ListViewItem(strSplit)
                        ListView1.Items.Add(imgItem)

                    End If
                Loop While Not sLine Is Nothing
                sFile.Close()
            End If

            ' Reached only if reading finished without an exception. An error part-way leaves the
            ' rows read so far in the list, the reader open, and the result False.
            Fill_TreeView = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same reader as Fill_TreeView, but filling ListView2 with textfile2 as the fallback. Load
    ''' reads the subject name from row 2, column 0 of this list.
    ''' </summary>
    Private Function Fill_TreeView2 _
 (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
   , Optional ByVal sSeperator As String = "|" _
   ) As Boolean

        Fill_TreeView2 = False
        Dim strSplit() As String
        Dim arrValues As New ArrayList
        Dim imgItem As ListViewItem
        Dim sFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            sFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details

                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = sFile.ReadLine

                    If Not sLine Is Nothing Then
                        strSplit = sLine.Split(sSeperator)
                        imgItem = New ListViewItem(strSplit)
                        ListView2.Items.Add(imgItem)

                    End If
                Loop While Not sLine Is Nothing
                sFile.Close()
            End If

            Fill_TreeView2 = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same reader filling ListView3 with textfile3 as the fallback. Load takes the lesson name
    ''' from row 5, column 2.
    ''' </summary>
    Private Function Fill_TreeView3 _
(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
  , Optional ByVal sSeperator As String = "|" _
  ) As Boolean

        Fill_TreeView3 = False
        Dim strSplit() As String
        Dim arrValues As New ArrayList
        Dim imgItem As ListViewItem
        Dim sFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            sFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details

                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = sFile.ReadLine

                    If Not sLine Is Nothing Then
                        strSplit = sLine.Split(sSeperator)
                        imgItem = New ListViewItem(strSplit)
                        ListView3.Items.Add(imgItem)

                    End If
                Loop While Not sLine Is Nothing
                sFile.Close()
            End If

            Fill_TreeView3 = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same reader filling ListView4 with textfile4 as the fallback. Row 0 gives the observation,
    ''' points and time limit used for a correct answer. Row 1 gives the observation and points used
    ''' for a wrong answer or a timeout.
    ''' </summary>
    Private Function Fill_TreeView4 _
(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
  , Optional ByVal sSeperator As String = "|" _
  ) As Boolean

        Fill_TreeView4 = False
        Dim strSplit() As String
        Dim arrValues As New ArrayList
        Dim imgItem As ListViewItem
        Dim sFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            sFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details

                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = sFile.ReadLine

                    If Not sLine Is Nothing Then
                        strSplit = sLine.Split(sSeperator)
                        imgItem = New ListViewItem(strSplit)
                        ListView4.Items.Add(imgItem)

                    End If
                Loop While Not sLine Is Nothing
                sFile.Close()
            End If

            Fill_TreeView4 = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same reader filling ListView5 with textfile5 as the fallback. Each row is one question and
    ''' must have at least four columns, read by index 0 to 3.
    ''' </summary>
    Private Function Fill_TreeView5 _
(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
  , Optional ByVal sSeperator As String = "|" _
  ) As Boolean

        Fill_TreeView5 = False
        Dim strSplit() As String
        Dim arrValues As New ArrayList
        Dim imgItem As ListViewItem
        Dim sFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            sFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details

                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = sFile.ReadLine

                    If Not sLine Is Nothing Then
                        strSplit = sLine.Split(sSeperator)
                        imgItem = New ListViewItem(strSplit)
                        ListView5.Items.Add(imgItem)

                    End If
                Loop While Not sLine Is Nothing
                sFile.Close()
            End If

            Fill_TreeView5 = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok and appends the attempt as a new row in ListView1.
    ''' It then clears the question fields and rewrites textfile1 with the whole list. Its row
    ''' layout and file format match Timer1_Tick, so a column change must be made in both.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Both sentences are built before grading: columns 1 and 2 followed by the pupil's answer,
        ' and the same prefix followed by the expected answer.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text & EnglishQuestionDevoirPastParticiple.SubItems(2).Text & Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text & EnglishQuestionDevoirPastParticiple.SubItems(2).Text & ReponseOk.Text
        ' Exact string comparison with no trimming, so extra spaces typed by the pupil make the
        ' texts differ. The two Ifs test the same unchanged texts, so exactly one of them runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first keeps Timer1_Tick from also recording a timeout for this
            ' question.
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
            ' Row 0 of ListView4 scores a correct answer. Temps is the limit minus the remaining
            ' count; for example, a limit of 60 with 45 left gives 15.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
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
            Reponse.Enabled = False
            ' Row 1 supplies the observation and points for a wrong answer. Elapsed time is
            ' computed from row 0 exactly as for a correct one.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If
        ' Both branches append the same 15-column row. The save loop reads columns 0 to 14 of
        ' every row, including rows loaded from the file, so each must have at least 15 fields.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items
                Dim itx As ListViewItem
                itx = .Add(DateDuJour.Text)
                itx.SubItems.Add(NomUtilisateur.Text)
                itx.SubItems.Add(MatiereFait.Text)
                itx.SubItems.Add(LessonFait.Text)
                itx.SubItems.Add(NiveauFait.Text)
                itx.SubItems.Add(OperationFait.Text)

                ' The answer and the expected answer are each DES-encrypted with the same fixed
                ' 8-byte key, reused as the IV, and stored as Base64. Encryption here is
                ' deterministic, so equal texts give equal Base64. A 5-byte text pads to one
                ' 8-byte block, which is 12 Base64 characters.
                Dim bytesRep As [Byte]() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim keyRep As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim desRep As New DESCryptoServiceProvider()
                desRep.Key = keyRep
                desRep.IV = keyRep
                Dim encryptorRep As ICryptoTransform = desRep.CreateEncryptor()
                Dim resultRep As [Byte]() = encryptorRep.TransformFinalBlock(bytesRep, 0, bytesRep.Length)
                reponseCoder = Convert.ToBase64String(resultRep)
                itx.SubItems.Add(reponseCoder)

                Dim bytesRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim desRepOk As New DESCryptoServiceProvider()
                desRepOk.Key = keyRepOk
                desRepOk.IV = keyRepOk
                Dim encryptorRepOk As ICryptoTransform = desRepOk.CreateEncryptor()
                Dim resultRepOk As [Byte]() = encryptorRepOk.TransformFinalBlock(bytesRepOk, 0, bytesRepOk.Length)
                reponseOkCoder = Convert.ToBase64String(resultRepOk)
                itx.SubItems.Add(reponseOkCoder)

                itx.SubItems.Add(EnonceFait.Text)
                itx.SubItems.Add(ReponseEnonce.Text)
                itx.SubItems.Add(Observation.Text)
                itx.SubItems.Add(Temps.Text)
                itx.SubItems.Add(Point.Text)
                itx.SubItems.Add(Reste.Text)
                itx.SubItems.Add(ResteOk.Text)
                itx = Nothing
            End With
        Else
            With ListView1.Items
                Dim its As ListViewItem
                its = .Add(DateDuJour.Text)
                its.SubItems.Add(NomUtilisateur.Text)
                its.SubItems.Add(MatiereFait.Text)
                its.SubItems.Add(LessonFait.Text)
                its.SubItems.Add(NiveauFait.Text)
                its.SubItems.Add(OperationFait.Text)

                Dim bytesRep As [Byte]() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim keyRep As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim desRep As New DESCryptoServiceProvider()
                desRep.Key = keyRep
                desRep.IV = keyRep
                Dim encryptorRep As ICryptoTransform = desRep.CreateEncryptor()
                Dim resultRep As [Byte]() = encryptorRep.TransformFinalBlock(bytesRep, 0, bytesRep.Length)
                reponseCoder = Convert.ToBase64String(resultRep)
                its.SubItems.Add(reponseCoder)

                Dim bytesRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim desRepOk As New DESCryptoServiceProvider()
                desRepOk.Key = keyRepOk
                desRepOk.IV = keyRepOk
                Dim encryptorRepOk As ICryptoTransform = desRepOk.CreateEncryptor()
                Dim resultRepOk As [Byte]() = encryptorRepOk.TransformFinalBlock(bytesRepOk, 0, bytesRepOk.Length)
                reponseOkCoder = Convert.ToBase64String(resultRepOk)
                its.SubItems.Add(reponseOkCoder)

                its.SubItems.Add(EnonceFait.Text)
                its.SubItems.Add(ReponseEnonce.Text)
                its.SubItems.Add(Observation.Text)
                its.SubItems.Add(Temps.Text)
                its.SubItems.Add(Point.Text)
                its.SubItems.Add(Reste.Text)
                its.SubItems.Add(ResteOk.Text)
                its = Nothing
            End With
        End If
        ' The reset comes after the row is built, and the new DateDuJour will date the next
        ' attempt. Clearing a non-empty Reponse fires TextChanged, which re-enables BtnReponse
        ' until the end of this handler.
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
        ' A StreamWriter without append overwrites textfile1 with every row, one |-joined line
        ' each. This matches what Fill_TreeView splits when ListView1 is read back, so text
        ' containing | would split into extra columns.
        Dim monfichier As New System.IO.StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items
            monfichier.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
        Next
        monfichier.Close()
        ' Disabled last, overriding the enable caused by clearing Reponse. BtnOperation stays
        ' enabled from the grading branch.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts the next question. It restarts the countdown from the limit, redraws the random
    ''' numbers and the question as Load does, and returns the controls to the answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Randomize()
        Dim maximum As Single = 20
        Dim nbMaximum As Integer = Int(maximum * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * nbMaximum
        i = ListView5.Items.Count
        ' The draw is independent each time, so the same question can come up again.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirPastParticiple = ListView5.Items.Item(i)
        OperationFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(0).Text & EnglishQuestionDevoirPastParticiple.SubItems(1).Text
        Tampon1Ok.Text = EnglishQuestionDevoirPastParticiple.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    ''' <summary>
    ''' Counts down once per tick. At 0 it records a timeout scored with row 1 of ListView4, using
    ''' the same 15-column row, encryption and full rewrite of textfile1 as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented, and stored back as text.
        Chrono.Text -= 1
        ' Stopping at 0 ensures the timeout is recorded only once. Whatever the pupil has typed so
        ' far, possibly nothing, is what gets recorded.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text & EnglishQuestionDevoirPastParticiple.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirPastParticiple.SubItems(1).Text & EnglishQuestionDevoirPastParticiple.SubItems(2).Text & ReponseOk.Text
            ' TempsFini is shown instead of TexteRater to mark a timeout rather than a graded
            ' wrong answer.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full limit, for example 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            ' Row building, encryption and the file save mirror BtnReponse_Click, so a column
            ' change must be made in both handlers.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items
                    Dim itx As ListViewItem
                    itx = .Add(DateDuJour.Text)
                    itx.SubItems.Add(NomUtilisateur.Text)
                    itx.SubItems.Add(MatiereFait.Text)
                    itx.SubItems.Add(LessonFait.Text)
                    itx.SubItems.Add(NiveauFait.Text)
                    itx.SubItems.Add(OperationFait.Text)

                    Dim bytesRep As [Byte]() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim keyRep As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                    Dim desRep As New DESCryptoServiceProvider()
                    desRep.Key = keyRep
                    desRep.IV = keyRep
                    Dim encryptorRep As ICryptoTransform = desRep.CreateEncryptor()
                    Dim resultRep As [Byte]() = encryptorRep.TransformFinalBlock(bytesRep, 0, bytesRep.Length)
                    reponseCoder = Convert.ToBase64String(resultRep)
                    itx.SubItems.Add(reponseCoder)

                    Dim bytesRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim keyRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                    Dim desRepOk As New DESCryptoServiceProvider()
                    desRepOk.Key = keyRepOk
                    desRepOk.IV = keyRepOk
                    Dim encryptorRepOk As ICryptoTransform = desRepOk.CreateEncryptor()
                    Dim resultRepOk As [Byte]() = encryptorRepOk.TransformFinalBlock(bytesRepOk, 0, bytesRepOk.Length)
                    reponseOkCoder = Convert.ToBase64String(resultRepOk)
                    itx.SubItems.Add(reponseOkCoder)

                    itx.SubItems.Add(EnonceFait.Text)
                    itx.SubItems.Add(ReponseEnonce.Text)
                    itx.SubItems.Add(Observation.Text)
                    itx.SubItems.Add(Temps.Text)
                    itx.SubItems.Add(Point.Text)
                    itx.SubItems.Add(Reste.Text)
                    itx.SubItems.Add(ResteOk.Text)
                    itx = Nothing
                End With
            Else
                With ListView1.Items
                    Dim its As ListViewItem
                    its = .Add(DateDuJour.Text)
                    its.SubItems.Add(NomUtilisateur.Text)
                    its.SubItems.Add(MatiereFait.Text)
                    its.SubItems.Add(LessonFait.Text)
                    its.SubItems.Add(NiveauFait.Text)
                    its.SubItems.Add(OperationFait.Text)

                    Dim bytesRep As [Byte]() = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim keyRep As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                    Dim desRep As New DESCryptoServiceProvider()
                    desRep.Key = keyRep
                    desRep.IV = keyRep
                    Dim encryptorRep As ICryptoTransform = desRep.CreateEncryptor()
                    Dim resultRep As [Byte]() = encryptorRep.TransformFinalBlock(bytesRep, 0, bytesRep.Length)
                    reponseCoder = Convert.ToBase64String(resultRep)
                    its.SubItems.Add(reponseCoder)

                    Dim bytesRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim keyRepOk As [Byte]() = UTF8Encoding.UTF8.GetBytes("abcde123")
                    Dim desRepOk As New DESCryptoServiceProvider()
                    desRepOk.Key = keyRepOk
                    desRepOk.IV = keyRepOk
                    Dim encryptorRepOk As ICryptoTransform = desRepOk.CreateEncryptor()
                    Dim resultRepOk As [Byte]() = encryptorRepOk.TransformFinalBlock(bytesRepOk, 0, bytesRepOk.Length)
                    reponseOkCoder = Convert.ToBase64String(resultRepOk)
                    its.SubItems.Add(reponseOkCoder)

                    its.SubItems.Add(EnonceFait.Text)
                    its.SubItems.Add(ReponseEnonce.Text)
                    its.SubItems.Add(Observation.Text)
                    its.SubItems.Add(Temps.Text)
                    its.SubItems.Add(Point.Text)
                    its.SubItems.Add(Reste.Text)
                    its.SubItems.Add(ResteOk.Text)
                    its = Nothing
                End With
            End If
            ' Fields are cleared only after the row has captured them.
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
            ' Full rewrite of textfile1 with every row currently in ListView1.
            Dim monfichier As New System.IO.StreamWriter(textfile1)
            For Each itm As ListViewItem In ListView1.Items
                monfichier.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
            Next
            monfichier.Close()
            ' Placed after the clearing, so it overrides the enable fired by emptying Reponse.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Enables grading as soon as the answer text changes, including changes made from code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
