Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaryDevoirTICN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the exercise screen. It loads five pipe-delimited files into ListView1 to ListView5,
    ''' fills the header fields, starts the countdown and draws the first question, so the learner
    ''' can type an answer as soon as Load returns. ListView2, ListView3 and ListView4 must hold
    ''' enough rows and ListView5 at least one, or an indexing exception stops the load.
    ''' </summary>
    Private Sub PrimaryDevoirTICN2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = My.Application.Info.AssemblyName

        ' ListView1 receives the stored history of attempts. Each check appends a row and then
        ' rewrites textfile1 from the whole list, so rows missing from the list here would also be
        ' missing from the rewritten file. Every loaded line must split into at least 15 cells,
        ' because the save loop reads SubItems(1) to SubItems(14) on every row.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Text = My.Application.Info.AssemblyName
        ' ListView2 supplies the subject name, which is read from a fixed row further down.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Text = My.Application.Info.AssemblyName
        ' ListView3 supplies the lesson name, which is read from a fixed row and cell further
        ' down.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Text = My.Application.Info.AssemblyName
        ' ListView4 holds the scoring rows. Row 0 gives the observation, the points and the
        ' starting countdown for a correct answer. Row 1 gives the observation and the points for
        ' a wrong or timed-out answer.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Text = My.Application.Info.AssemblyName
        ' ListView5 is the question bank. In each row, the first cell is the operation shown to
        ' the learner and the second cell is the expected answer.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionTICN2.txt", "|")

        ' NiveauFait offers the single level "2". Showing it as the text means that value is
        ' copied into the level cell of every saved record.
        NiveauFait.Items.Add("2")

        NiveauFait.Text = NiveauFait.Items(0)

        ' This first pass hides all feedback and disables input. Most of these controls are set
        ' again once the first question has been drawn below.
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
        ' The date becomes text in the current culture and fills the first cell of each record. It
        ' is stamped again after each save, so every record carries the time of its own attempt.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from the fifth row, first cell, of ListView2. The lesson comes from
        ' the second row, fifth cell, of ListView3. Fewer rows or cells than that raises
        ' ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items.Item(4).SubItems.Item(0).Text
        LessonFait.Text = ListView3.Items.Item(1).SubItems.Item(4).Text

        ' This row is replaced by the random pick made below, so only that later pick reaches the
        ' screen.
        PrimaryQuestionTICN2 = ListView5.Items.Item(i)
        ' Tick runs on the UI thread, so it cannot fire before Load returns. By then Chrono
        ' already holds the starting value set on the next line.
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text


        ' Randomize seeds Rnd from the system timer, so each session draws a different sequence.
        Randomize()
        Dim a As Integer
        ' Rnd returns a value in [0, 1), so a runs from 0 to 19, Nombre2 from 1 to 100, and
        ' Nombre1 is Nombre2 times a. For example, Rnd values 0.35 and 0.41 give a = 7, Nombre2 =
        ' 42 and Nombre1 = 294. The product relies on late conversion of Nombre2's text back to a
        ' number.
        a = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * a

        ' i becomes a random row index from 0 to Count - 1, and repeats are possible. With 12
        ' questions and Rnd = 0.5, i is 6. An empty ListView5 gives i = 0, and the Item lookup
        ' then throws.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))

        ' The chosen row is kept in PrimaryQuestionTICN2 and its expected answer in Tampon1Ok.
        ' Both BtnReponse_Click and Timer1_Tick compare the typed answer against Tampon1Ok.
        PrimaryQuestionTICN2 = ListView5.Items.Item(i)
        OperationFait.Text = PrimaryQuestionTICN2.SubItems(0).Text
        Tampon1Ok.Text = PrimaryQuestionTICN2.SubItems(1).Text

        ' This second pass opens the question. Reponse is enabled, but BtnReponse stays disabled
        ' until Reponse_TextChanged fires, and NiveauFait is locked while the countdown runs.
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
        ' ReponseOk is cleared so the expected answer stays hidden until a check or a timeout
        ' copies it in.
        ReponseOk.Text = ""
        Reponse.Text = ""


    End Sub
    ''' <summary>
    ''' Reads a pipe-delimited text file line by line into ListView1, one row per line, with the
    ''' first field as the row text and the other fields as subitems. An empty sPath falls back to
    ''' textfile1, and the separator argument is always replaced by "|". Returns True after a
    ''' complete read. A missing file makes the StreamReader constructor throw, the Catch absorbs
    ''' it, and the method returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arsData() As String
        Dim arliData As New ArrayList
        Dim bRV As Boolean = False
        Dim sr As StreamReader
        Dim sNam As String = ""
        Dim lvitem As ListViewItem

        Try

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            ' Details view with grid lines and full-row selection shows each field in its own
            ' column.
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file. The check skips that last call, so no
                ' extra row is added, while a blank line in the file still becomes a row with one
                ' empty cell.
                Do
                    sNam = sr.ReadLine
                    If sNam Is Nothing Then
                    Else
                        arsData = sNam.Split(sSeperator)
                        lvitem = New ListViewItem(arsData)
                        ListView1.Items.Add(lvitem)
                    End If
                Loop Until sNam Is Nothing
                sr.Close()
            End If
            ' bRV is set only after the read completes, so any exception above leaves the result
            ' False.
            bRV = True

        Catch ex As Exception

        End Try

        Fill_TreeView = bRV
    End Function
    ''' <summary>
    ''' Same reading routine as Fill_TreeView, filling ListView2 and falling back to textfile2 when
    ''' the path is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arsData() As String
        Dim arliData As New ArrayList
        Dim bRV As Boolean = False
        Dim sr As StreamReader
        Dim sNam As String = ""
        Dim lvitem As ListViewItem

        Try

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sNam = sr.ReadLine
                    If sNam Is Nothing Then
                    Else
                        arsData = sNam.Split(sSeperator)
                        lvitem = New ListViewItem(arsData)
                        ListView2.Items.Add(lvitem)
                    End If
                Loop Until sNam Is Nothing
                sr.Close()
            End If
            bRV = True

        Catch ex As Exception

        End Try
        Fill_TreeView2 = bRV
    End Function
    ''' <summary>
    ''' Same reading routine as Fill_TreeView, filling ListView3 and falling back to textfile3 when
    ''' the path is empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arsData() As String
        Dim arliData As New ArrayList
        Dim bRV As Boolean = False
        Dim sr As StreamReader
        Dim sNam As String = ""
        Dim lvitem As ListViewItem

        Try

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sNam = sr.ReadLine
                    If sNam Is Nothing Then
                    Else
                        arsData = sNam.Split(sSeperator)
                        lvitem = New ListViewItem(arsData)
                        ListView3.Items.Add(lvitem)
                    End If
                Loop Until sNam Is Nothing
                sr.Close()
            End If
            bRV = True

        Catch ex As Exception

        End Try
        Fill_TreeView3 = bRV
    End Function
    ''' <summary>
    ''' Same reading routine as Fill_TreeView, filling ListView4 and falling back to textfile4 when
    ''' the path is empty.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arsData() As String
        Dim arliData As New ArrayList
        Dim bRV As Boolean = False
        Dim sr As StreamReader
        Dim sNam As String = ""
        Dim lvitem As ListViewItem

        Try

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sNam = sr.ReadLine
                    If sNam Is Nothing Then
                    Else
                        arsData = sNam.Split(sSeperator)
                        lvitem = New ListViewItem(arsData)
                        ListView4.Items.Add(lvitem)
                    End If
                Loop Until sNam Is Nothing
                sr.Close()
            End If
            bRV = True

        Catch ex As Exception

        End Try

        Fill_TreeView4 = bRV
    End Function

    ''' <summary>
    ''' Same reading routine as Fill_TreeView, filling ListView5 and falling back to textfile5 when
    ''' the path is empty.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arsData() As String
        Dim arliData As New ArrayList
        Dim bRV As Boolean = False
        Dim sr As StreamReader
        Dim sNam As String = ""
        Dim lvitem As ListViewItem

        Try

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sNam = sr.ReadLine
                    If sNam Is Nothing Then
                    Else
                        arsData = sNam.Split(sSeperator)
                        lvitem = New ListViewItem(arsData)
                        ListView5.Items.Add(lvitem)
                    End If
                Loop Until sNam Is Nothing
                sr.Close()
            End If
            bRV = True

        Catch ex As Exception

        End Try

        Fill_TreeView5 = bRV
    End Function
    ''' <summary>
    ''' Compares the typed answer with the expected one and shows the verdict, observation, points
    ''' and elapsed time. It then appends an encrypted record of the attempt to ListView1 and
    ''' rewrites textfile1 from the whole list. The countdown is stopped in both outcomes, so
    ''' Timer1_Tick cannot record the same question a second time.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Reveals the expected answer and copies both answers into the statement fields that go
        ' into the record.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' The test is an exact string match, so "294", " 294" and "294.0" are all different
        ' answers.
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
            ' On success, the observation and points come from ListView4 row 0. Temps is the
            ' starting value minus the time left: starting at 60 with 45 left gives 15. Both texts
            ' are converted to numbers by late binding.
            Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
        End If
        ' This is the reverse test rather than an Else. Nothing in between changes Reponse or
        ' Tampon1Ok, so exactly one of the two blocks runs. ListView4 row 1 supplies the failure
        ' observation and points.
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

        ' Both branches build the same 15-cell row: date, user, subject, lesson, level, operation,
        ' encrypted typed answer, encrypted expected answer, the two statement texts, observation,
        ' time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then
            Dim item3 As ListViewItem
            item3 = ListView1.Items.Add(DateDuJour.Text)
            item3.SubItems.Add(NomUtilisateur.Text)
            item3.SubItems.Add((MatiereFait.Text))
            item3.SubItems.Add(LessonFait.Text)
            item3.SubItems.Add(NiveauFait.Text)
            item3.SubItems.Add((OperationFait.Text))

            ' The typed answer is UTF-8 encoded and DES-encrypted with a fixed literal that serves
            ' as both key and IV. DES requires exactly 8 key bytes, so a literal of another
            ' encoded length makes the Key assignment throw.
            Dim data() As [Byte]
            Dim key() As [Byte]
            ' EncryptDecrypt
            Dim DES As System.Security.Cryptography.DESCryptoServiceProvider
            Dim EncoderDecoder As System.Security.Cryptography.ICryptoTransform
            ' initialisation
            data = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            key = System.Text.Encoding.UTF8.GetBytes("abcde123")


            ' initialisations
            DES = New System.Security.Cryptography.DESCryptoServiceProvider()
            DES.Key = key
            DES.IV = key
            EncoderDecoder = DES.CreateEncryptor()

            ' chiffrage/encodage 
            Dim cryptE As [Byte]()
            ' TransformFinalBlock runs in the default CBC mode and pads with PKCS7 to a multiple
            ' of 8 bytes. A 3-byte answer becomes 8 bytes, or 12 Base64 characters; a 10-byte
            ' answer becomes 16 bytes, or 24 characters.
            cryptE = EncoderDecoder.TransformFinalBlock(data, 0, data.Length)

            ' The Base64 text is also left in the reponseCoder field after the row is built.
            reponseCoder = Convert.ToBase64String(cryptE)
            item3.SubItems.Add(reponseCoder)
            'Generer clé de cryptage
            Dim dataOk() As [Byte]
            ' The expected answer is encrypted the same way into the next cell. With the same key
            ' and IV, equal texts give equal ciphertexts in both cells.
            Dim keyOk() As [Byte]
            ' EncryptDecrypt
            Dim DESOk As System.Security.Cryptography.DESCryptoServiceProvider
            Dim EncoderDecoderOk As System.Security.Cryptography.ICryptoTransform
            ' initialisation
            dataOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            keyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' initialisations
            DESOk = New System.Security.Cryptography.DESCryptoServiceProvider()
            DESOk.Key = keyOk
            DESOk.IV = keyOk
            EncoderDecoderOk = DESOk.CreateEncryptor()

            Dim cryptEOk As [Byte]()
            cryptEOk = EncoderDecoderOk.TransformFinalBlock(dataOk, 0, dataOk.Length)
            reponseOkCoder = Convert.ToBase64String(cryptEOk)
            item3.SubItems.Add(reponseOkCoder)

            item3.SubItems.Add(EnonceFait.Text)
            item3.SubItems.Add(ReponseEnonce.Text)
            item3.SubItems.Add(Observation.Text)
            item3.SubItems.Add(Temps.Text)
            item3.SubItems.Add(Point.Text)
            item3.SubItems.Add(Reste.Text)
            item3.SubItems.Add(ResteOk.Text)

            ' Clearing the local reference does not remove the row; it stays in ListView1.
            item3 = Nothing
        Else

            ' Same layout as the branch above. Items.Add appends at the end, so the new attempt
            ' follows the loaded history.
            Dim itemnext As ListViewItem
            itemnext = ListView1.Items.Add(DateDuJour.Text)
            itemnext.SubItems.Add(NomUtilisateur.Text)
            itemnext.SubItems.Add((MatiereFait.Text))
            itemnext.SubItems.Add(LessonFait.Text)
            itemnext.SubItems.Add(NiveauFait.Text)
            itemnext.SubItems.Add((OperationFait.Text))

            Dim data() As [Byte]
            Dim key() As [Byte]
            ' EncryptDecrypt
            Dim DES As System.Security.Cryptography.DESCryptoServiceProvider
            Dim EncoderDecoder As System.Security.Cryptography.ICryptoTransform
            ' initialisation
            data = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            key = System.Text.Encoding.UTF8.GetBytes("abcde123")


            ' initialisations
            DES = New System.Security.Cryptography.DESCryptoServiceProvider()
            DES.Key = key
            DES.IV = key
            EncoderDecoder = DES.CreateEncryptor()

            ' chiffrage/encodage 
            Dim cryptE As [Byte]()
            cryptE = EncoderDecoder.TransformFinalBlock(data, 0, data.Length)

            reponseCoder = Convert.ToBase64String(cryptE)
            itemnext.SubItems.Add(reponseCoder)
            'Generer clé de cryptage
            Dim dataOk() As [Byte]
            Dim keyOk() As [Byte]
            ' EncryptDecrypt
            Dim DESOk As System.Security.Cryptography.DESCryptoServiceProvider
            Dim EncoderDecoderOk As System.Security.Cryptography.ICryptoTransform
            ' initialisation
            dataOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            keyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' initialisations
            DESOk = New System.Security.Cryptography.DESCryptoServiceProvider()
            DESOk.Key = keyOk
            DESOk.IV = keyOk
            EncoderDecoderOk = DESOk.CreateEncryptor()

            Dim cryptEOk As [Byte]()
            cryptEOk = EncoderDecoderOk.TransformFinalBlock(dataOk, 0, dataOk.Length)
            reponseOkCoder = Convert.ToBase64String(cryptEOk)
            itemnext.SubItems.Add(reponseOkCoder)
            itemnext.SubItems.Add(EnonceFait.Text)
            itemnext.SubItems.Add(ReponseEnonce.Text)
            itemnext.SubItems.Add(Observation.Text)
            itemnext.SubItems.Add(Temps.Text)
            itemnext.SubItems.Add(Point.Text)
            itemnext.SubItems.Add(Reste.Text)
            itemnext.SubItems.Add(ResteOk.Text)

            itemnext = Nothing

        End If

        ' Resets the attempt fields and stamps a fresh date for the next record. Clearing Reponse
        ' raises Reponse_TextChanged, which enables BtnReponse, so the button is disabled again at
        ' the end.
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
        ' A StreamWriter opened this way overwrites textfile1. Each row is written with its 15
        ' cells joined by "|", the format the Fill routines split on. A row with fewer cells makes
        ' SubItems throw. A "|" typed into an answer adds extra fields when the file is read back.
        Dim objWriter As New System.IO.StreamWriter(textfile1)
        For Each maLigne As ListViewItem In ListView1.Items
            objWriter.WriteLine(maLigne.Text & "|" & maLigne.SubItems(1).Text & "|" & maLigne.SubItems(2).Text & "|" & maLigne.SubItems(3).Text & "|" & maLigne.SubItems(4).Text & "|" & maLigne.SubItems(5).Text & "|" & maLigne.SubItems(6).Text & "|" & maLigne.SubItems(7).Text & "|" & maLigne.SubItems(8).Text & "|" & maLigne.SubItems(9).Text & "|" & maLigne.SubItems(10).Text & "|" & maLigne.SubItems(11).Text & "|" & maLigne.SubItems(12).Text & "|" & maLigne.SubItems(13).Text & "|" & maLigne.SubItems(14).Text)
        Next
        objWriter.Close()

        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws the next question. It restarts the countdown from ListView4's time value, repeats the
    ''' number and question draw used in Load, opens Reponse for input and locks the level choice.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

        Randomize()
        Dim a As Integer
        ' Same ranges as in Load: a from 0 to 19, Nombre2 from 1 to 100, and Nombre1 = Nombre2 ×
        ' a. For example, Rnd 0.9 and 0.04 give a = 18, Nombre2 = 5 and Nombre1 = 90.
        a = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * a

        ' Same random index draw over the question bank; the same row can come up twice in a row.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))

        PrimaryQuestionTICN2 = ListView5.Items.Item(i)
        OperationFait.Text = PrimaryQuestionTICN2.SubItems(0).Text
        Tampon1Ok.Text = PrimaryQuestionTICN2.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden, and its text is cleared, so the Reste cell of this
        ' attempt's record is empty.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    ''' <summary>
    ''' Counts down one unit per tick. When Chrono reaches 0, the question counts as failed: the
    ''' expected answer is revealed, ListView4 row 1 gives the observation and points, and the
    ''' attempt is recorded and saved in the same 15-cell format as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' -= converts the text to a number, subtracts one and writes the result back as text. The
        ' test below also compares numerically, so a text of "0" matches.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            ' Chrono is 0 here, so Temps equals the full starting value; a start of 60 gives 60.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text

            ' Both branches build the same row as BtnReponse_Click. Only the names of the local
            ' variables differ.
            If ListView1.Items.Count = 0 Then
                Dim itemnext As ListViewItem
                itemnext = ListView1.Items.Add(DateDuJour.Text)
                itemnext.SubItems.Add(NomUtilisateur.Text)
                itemnext.SubItems.Add((MatiereFait.Text))
                itemnext.SubItems.Add(LessonFait.Text)
                itemnext.SubItems.Add(NiveauFait.Text)
                itemnext.SubItems.Add((OperationFait.Text))

                ' Same encryption with the same key and IV, so a timed-out answer and a checked
                ' answer with equal text give the same ciphertext.
                Dim data() As [Byte]
                Dim key() As [Byte]
                ' EncryptDecrypt
                Dim DES As System.Security.Cryptography.DESCryptoServiceProvider
                Dim EncoderDecoder As System.Security.Cryptography.ICryptoTransform
                ' initialisation
                data = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                key = System.Text.Encoding.UTF8.GetBytes("abcde123")


                ' initialisations
                DES = New System.Security.Cryptography.DESCryptoServiceProvider()
                DES.Key = key
                DES.IV = key
                EncoderDecoder = DES.CreateEncryptor()

                ' chiffrage/encodage 
                Dim cryptE As [Byte]()
                cryptE = EncoderDecoder.TransformFinalBlock(data, 0, data.Length)

                reponseCoder = Convert.ToBase64String(cryptE)
                itemnext.SubItems.Add(reponseCoder)
                'Generer clé de cryptage
                Dim dataOk() As [Byte]
                Dim keyOk() As [Byte]
                ' EncryptDecrypt
                Dim DESOk As System.Security.Cryptography.DESCryptoServiceProvider
                Dim EncoderDecoderOk As System.Security.Cryptography.ICryptoTransform
                ' initialisation
                dataOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' initialisations
                DESOk = New System.Security.Cryptography.DESCryptoServiceProvider()
                DESOk.Key = keyOk
                DESOk.IV = keyOk
                EncoderDecoderOk = DESOk.CreateEncryptor()

                Dim cryptEOk As [Byte]()
                cryptEOk = EncoderDecoderOk.TransformFinalBlock(dataOk, 0, dataOk.Length)
                reponseOkCoder = Convert.ToBase64String(cryptEOk)
                itemnext.SubItems.Add(reponseOkCoder)
                itemnext.SubItems.Add(EnonceFait.Text)
                itemnext.SubItems.Add(ReponseEnonce.Text)
                itemnext.SubItems.Add(Observation.Text)
                itemnext.SubItems.Add(Temps.Text)
                itemnext.SubItems.Add(Point.Text)
                itemnext.SubItems.Add(Reste.Text)
                itemnext.SubItems.Add(ResteOk.Text)

                itemnext = Nothing
            Else

                Dim nextitem As ListViewItem
                nextitem = ListView1.Items.Add(DateDuJour.Text)
                nextitem.SubItems.Add(NomUtilisateur.Text)
                nextitem.SubItems.Add((MatiereFait.Text))
                nextitem.SubItems.Add(LessonFait.Text)
                nextitem.SubItems.Add(NiveauFait.Text)
                nextitem.SubItems.Add((OperationFait.Text))

                Dim data() As [Byte]
                Dim key() As [Byte]
                ' EncryptDecrypt
                Dim DES As System.Security.Cryptography.DESCryptoServiceProvider
                Dim EncoderDecoder As System.Security.Cryptography.ICryptoTransform
                ' initialisation
                data = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                key = System.Text.Encoding.UTF8.GetBytes("abcde123")


                ' initialisations
                DES = New System.Security.Cryptography.DESCryptoServiceProvider()
                DES.Key = key
                DES.IV = key
                EncoderDecoder = DES.CreateEncryptor()

                ' chiffrage/encodage 
                Dim cryptE As [Byte]()
                cryptE = EncoderDecoder.TransformFinalBlock(data, 0, data.Length)

                reponseCoder = Convert.ToBase64String(cryptE)
                nextitem.SubItems.Add(reponseCoder)
                'Generer clé de cryptage
                Dim dataOk() As [Byte]
                Dim keyOk() As [Byte]
                ' EncryptDecrypt
                Dim DESOk As System.Security.Cryptography.DESCryptoServiceProvider
                Dim EncoderDecoderOk As System.Security.Cryptography.ICryptoTransform
                ' initialisation
                dataOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' initialisations
                DESOk = New System.Security.Cryptography.DESCryptoServiceProvider()
                DESOk.Key = keyOk
                DESOk.IV = keyOk
                EncoderDecoderOk = DESOk.CreateEncryptor()

                Dim cryptEOk As [Byte]()
                cryptEOk = EncoderDecoderOk.TransformFinalBlock(dataOk, 0, dataOk.Length)
                reponseOkCoder = Convert.ToBase64String(cryptEOk)
                nextitem.SubItems.Add(reponseOkCoder)
                nextitem.SubItems.Add(EnonceFait.Text)
                nextitem.SubItems.Add(ReponseEnonce.Text)
                nextitem.SubItems.Add(Observation.Text)
                nextitem.SubItems.Add(Temps.Text)
                nextitem.SubItems.Add(Point.Text)
                nextitem.SubItems.Add(Reste.Text)
                nextitem.SubItems.Add(ResteOk.Text)

                nextitem = Nothing

            End If

            ' Resets the attempt fields and stamps a fresh date. Clearing Reponse here also fires
            ' Reponse_TextChanged, which is why BtnReponse is disabled again below.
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
            ' Overwrites textfile1 with every row of ListView1 in the same 15-cell pipe format;
            ' each row must have 15 cells.
            Dim objWriter As New System.IO.StreamWriter(textfile1)
            For Each maLigne As ListViewItem In ListView1.Items
                objWriter.WriteLine(maLigne.Text & "|" & maLigne.SubItems(1).Text & "|" & maLigne.SubItems(2).Text & "|" & maLigne.SubItems(3).Text & "|" & maLigne.SubItems(4).Text & "|" & maLigne.SubItems(5).Text & "|" & maLigne.SubItems(6).Text & "|" & maLigne.SubItems(7).Text & "|" & maLigne.SubItems(8).Text & "|" & maLigne.SubItems(9).Text & "|" & maLigne.SubItems(10).Text & "|" & maLigne.SubItems(11).Text & "|" & maLigne.SubItems(12).Text & "|" & maLigne.SubItems(13).Text & "|" & maLigne.SubItems(14).Text)
            Next
            objWriter.Close()

            BtnReponse.Enabled = False
            ' BtnOperation is enabled here because the verdict blocks of BtnReponse_Click, which
            ' normally enable it, do not run on a timeout.
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, including clearing it from code, enables BtnReponse. This is why the
    ''' save paths disable it again after clearing the field.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
