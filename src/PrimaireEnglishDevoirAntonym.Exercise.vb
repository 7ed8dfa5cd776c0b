Partial Public Class PrimaireEnglishDevoirAntonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into ListView5 of the question now on screen. It is declared as i but used as I, which
    ''' is the same variable because Visual Basic ignores case.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Base64 text of the encrypted typed answer and of the encrypted expected answer. Each record
    ''' overwrites both, and each one ends up as a column of the result row.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Loads the five pipe-delimited data files into ListView1 to ListView5 and fills the header
    ''' labels from fixed rows of those lists. It then starts the first question at once, so the
    ''' user never has to press BtnOperation to begin.
    ''' </summary>
    Private Sub PrimaireEnglishDevoirAntonym_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' GestionDevoirPrimaire.txt fills ListView1, the results log. BtnReponse_Click and
        ' Timer1_Tick append to this list and write it back to textfile1.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirAntonym.txt")
        ' Only one level is offered, so the combo is filled with that single entry and locked
        ' further down.
        NiveauFait.Items.Add("Antonyms")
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
        ' DateDuJour, NomUtilisateur, MatiereFait, LessonFait and NiveauFait are copied into the
        ' first five columns of every result row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject is the first column of the third line of Matiere.txt. With fewer than three
        ' lines, Items(2) throws and Load stops here.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        ' The lesson is column 2 of the second line of Lecon.txt.
        LessonFait.Text = ListView3.Items(1).SubItems(2).Text
        EnglishQuestionDevoirAntonym = ListView5.Items(I)
        ' The timer is started before Chrono is filled. Each Tick event subtracts 1 from
        ' Chrono.Text, so the countdown depends on that label holding a number.
        Timer1.Start()
        ' Row 0, column 2 of OptionResultat.txt is the time allowance. Chrono counts down from it,
        ' and Temps is later computed against it.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim X As Integer
        Randomize()
        ' Int(20 * Rnd()) gives an integer from 0 to 19. For example, Rnd = 0.52 gives X = 10.
        X = Int(20 * (Rnd() + 0))
        ' Gives 1 to 100. For example, Rnd = 0.374 gives Int(37.4) + 1 = 38, so with X = 10,
        ' Nombre1 becomes 380 through implicit string-to-number conversion.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * X
        I = ListView5.Items.Count
        I = Int(I * (Rnd() + 0))
        EnglishQuestionDevoirAntonym = ListView5.Items(I)
        ' The prompt shown to the user is question columns 0 and 1 joined with no separator.
        OperationFait.Text = EnglishQuestionDevoirAntonym.SubItems(0).Text & EnglishQuestionDevoirAntonym.SubItems(1).Text
        ' Column 3 of the question row is the expected answer. Tampon1Ok holds it so that
        ' BtnReponse_Click and Timer1_Tick can compare against it and reveal it.
        Tampon1Ok.Text = EnglishQuestionDevoirAntonym.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' This second block of visibility settings overrides the first block: the cover is hidden
        ' and the answer box is enabled so the first question can be answered.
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
    ''' Reads one text file into ListView1, one item per line, with each pipe-separated field
    ''' becoming a column. It returns True once the whole file has been read, and False if anything
    ''' throws, because the Catch ignores the exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim result As Boolean = False
        Dim Line As String = ""
        Dim arr() As String

        Try
            ' An empty path falls back to textfile1, which is also the file BtnReponse_Click and
            ' Timer1_Tick rewrite.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Any separator passed in is overwritten, so every file is split on the pipe
            ' character.
            sSeperator = "|"
            ' The reader is opened before the existence check. A missing file makes this
            ' constructor throw, so the function returns False with the list left empty.
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at end of file. That ends the loop, and the null
                    ' check keeps Split from running on it.
                    Line = objReader.ReadLine()
                    If Not Line Is Nothing Then
                        ' A line with no pipe becomes a single-column item. Empty fields between
                        ' pipes still count as columns, so column positions stay aligned with the
                        ' file.
                        arr = Line.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arr)
                        ListView1.Items.Add(itm)
                    End If
                Loop Until Line Is Nothing
                objReader.Close()
            End If
            ' True is reached only when no exception was thrown, whether or not the file existed.
            result = True
        Catch ex As Exception

        End Try
        ' Every caller in Load ignores this value, so a failed read is only noticed when a later
        ' Items(n) lookup throws.
        Return result
    End Function
    ''' <summary>
    ''' Same loader as Fill_TreeView, targeting ListView2 (subjects) with textfile2 as the
    ''' empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim result As Boolean = False
        Dim Line As String = ""
        Dim arr() As String

        Try
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    Line = objReader.ReadLine()
                    If Not Line Is Nothing Then
                        arr = Line.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arr)
                        ListView2.Items.Add(itm)
                    End If
                Loop Until Line Is Nothing
                objReader.Close()
            End If
            result = True
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same loader, targeting ListView3 (lessons) with textfile3 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim result As Boolean = False
        Dim Line As String = ""
        Dim arr() As String

        Try
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    Line = objReader.ReadLine()
                    If Not Line Is Nothing Then
                        arr = Line.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arr)
                        ListView3.Items.Add(itm)
                    End If
                Loop Until Line Is Nothing
                objReader.Close()
            End If
            result = True
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same loader, targeting ListView4 (result options: row 0 for a correct answer, row 1 for a
    ''' wrong or timed-out one) with textfile4 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim result As Boolean = False
        Dim Line As String = ""
        Dim arr() As String

        Try
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    Line = objReader.ReadLine()
                    If Not Line Is Nothing Then
                        arr = Line.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arr)
                        ListView4.Items.Add(itm)
                    End If
                Loop Until Line Is Nothing
                objReader.Close()
            End If
            result = True
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same loader, targeting ListView5 (the question bank) with textfile5 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim result As Boolean = False
        Dim Line As String = ""
        Dim arr() As String

        Try
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    Line = objReader.ReadLine()
                    If Not Line Is Nothing Then
                        arr = Line.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arr)
                        ListView5.Items.Add(itm)
                    End If
                Loop Until Line Is Nothing
                objReader.Close()
            End If
            result = True
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Grades the typed answer, shows feedback, and appends one result row to ListView1. It then
    ''' clears the form and rewrites textfile1 with every row in the list, old and new.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is revealed in every case, so it also fills the corrected statement
        ' and the encrypted expected-answer column.
        ReponseOk.Text = Tampon1Ok.Text
        ' EnonceFait is question columns 1 and 2 plus the user's answer; ReponseEnonce is the same
        ' with the expected answer. Both are built before Reponse is cleared further down.
        EnonceFait.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text & EnglishQuestionDevoirAntonym.SubItems(2).Text & Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text & EnglishQuestionDevoirAntonym.SubItems(2).Text & ReponseOk.Text
        ' This is plain string equality with no trimming, so for example a trailing space makes an
        ' otherwise right answer count as wrong. This If and the next one are exact opposites, so
        ' exactly one of them runs.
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
            ' Row 0 of OptionResultat supplies the remark in column 0 and the points in column 1
            ' for a correct answer.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the allowance minus what is left on the countdown, using late-bound
            ' numeric conversion of both strings. For example, an allowance of 60 with Chrono at
            ' 42 gives 18.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
        ' A wrong answer takes its remark and points from row 1. Temps is computed the same way as
        ' for a correct answer.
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
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches add the same 15-column row: date, user, subject, lesson, level, prompt,
        ' encrypted answer, encrypted expected answer, statement, corrected statement, remark,
        ' elapsed time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then
            Dim cles As Byte()
            Dim Secret As Byte()
            Dim dn As Byte()
            Dim ds As Byte()
            Dim desp As System.Security.Cryptography.DESCryptoServiceProvider
            Dim desp2 As System.Security.Cryptography.DESCryptoServiceProvider
            Dim EncrDecr As System.Security.Cryptography.ICryptoTransform
            Dim EncrDecr2 As System.Security.Cryptography.ICryptoTransform
            Dim itm As ListViewItem
            ' Items.Add with a string puts the date in the item's own text, which is column 0.
            ' Each SubItems.Add after it fills the next column in order.
            itm = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)
            ' The answer is encrypted as UTF-8 bytes with DES under a fixed 8-byte key that also
            ' serves as the IV.
            Secret = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desp = New System.Security.Cryptography.DESCryptoServiceProvider
            desp.Key = cles
            desp.IV = cles
            EncrDecr = desp.CreateEncryptor
            ' TransformFinalBlock pads to DES's 8-byte block. An empty or 5-byte answer gives 8
            ' bytes (12 Base64 characters), and a 9-byte answer gives 16 bytes (24 characters).
            dn = EncrDecr.TransformFinalBlock(Secret, 0, Secret.Length)
            ' Base64 turns the cipher bytes into text that contains no pipe, so the column cannot
            ' break the pipe-delimited layout of textfile1.
            reponseCoder = System.Convert.ToBase64String(dn)
            itm.SubItems.Add(reponseCoder)
            ' The expected answer goes through the same steps with a new provider and the same key
            ' and IV, so identical texts always produce identical Base64.
            Secret = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desp2 = New System.Security.Cryptography.DESCryptoServiceProvider
            desp2.Key = cles
            desp2.IV = cles
            EncrDecr2 = desp2.CreateEncryptor
            ds = EncrDecr2.TransformFinalBlock(Secret, 0, Secret.Length)
            reponseOkCoder = System.Convert.ToBase64String(ds)
            itm.SubItems.Add(reponseOkCoder)
            ' The statements, remark, time and points are stored as plain text, unlike the two
            ' answer columns.
            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            ' Reste and ResteOk fill columns 13 and 14 so that every row has the 15 columns the
            ' file writer below reads.
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)
            itm = Nothing
        Else

            ' Same row construction as the branch above, used when ListView1 already holds rows.
            Dim cles As Byte()
            Dim Secret As Byte()
            Dim dn As Byte()
            Dim ds As Byte()
            Dim desp As System.Security.Cryptography.DESCryptoServiceProvider
            Dim desp2 As System.Security.Cryptography.DESCryptoServiceProvider
            Dim EncrDecr As System.Security.Cryptography.ICryptoTransform
            Dim EncrDecr2 As System.Security.Cryptography.ICryptoTransform
            Dim itm As ListViewItem
            itm = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)
            Secret = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desp = New System.Security.Cryptography.DESCryptoServiceProvider
            desp.Key = cles
            desp.IV = cles
            EncrDecr = desp.CreateEncryptor
            dn = EncrDecr.TransformFinalBlock(Secret, 0, Secret.Length)
            reponseCoder = System.Convert.ToBase64String(dn)
            itm.SubItems.Add(reponseCoder)
            Secret = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desp2 = New System.Security.Cryptography.DESCryptoServiceProvider
            desp2.Key = cles
            desp2.IV = cles
            EncrDecr2 = desp2.CreateEncryptor
            ds = EncrDecr2.TransformFinalBlock(Secret, 0, Secret.Length)
            reponseOkCoder = System.Convert.ToBase64String(ds)
            itm.SubItems.Add(reponseOkCoder)
            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)
            itm = Nothing

        End If
        ' The form is reset only after the row has captured these values. Clearing them first
        ' would store empty columns.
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
        ' textfile1 is overwritten rather than appended to, so the file always mirrors ListView1
        ' in full, including the rows Load read from it.
        Dim sw As New IO.StreamWriter(textfile1)
        For Each ITMOK As ListViewItem In ListView1.Items
            ' Reads SubItems(1) through SubItems(14) for every row. Any row in the loaded file
            ' with fewer than 15 fields makes this throw, after the StreamWriter has already been
            ' opened.
            sw.WriteLine(ITMOK.Text & "|" & ITMOK.SubItems(1).Text & "|" & ITMOK.SubItems(2).Text & "|" & ITMOK.SubItems(3).Text & "|" & ITMOK.SubItems(4).Text & "|" & ITMOK.SubItems(5).Text & "|" & ITMOK.SubItems(6).Text & "|" & ITMOK.SubItems(7).Text & "|" & ITMOK.SubItems(8).Text & "|" & ITMOK.SubItems(9).Text & "|" & ITMOK.SubItems(10).Text & "|" & ITMOK.SubItems(11).Text & "|" & ITMOK.SubItems(12).Text & "|" & ITMOK.SubItems(13).Text & "|" & ITMOK.SubItems(14).Text)
        Next
        sw.Close()
        ' The button is disabled last because clearing Reponse above raises TextChanged, which
        ' would otherwise leave it enabled.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the next question. This repeats the countdown reset and random question pick from
    ''' Load, then unlocks the answer box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' Chrono is refilled with the full allowance right after the timer starts, so an earlier
        ' timeout that left it at 0 does not carry over.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim X As Integer
        Randomize()
        X = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * X
        ' Same index rule as in Load: Int(Count * Rnd()) falls between 0 and Count - 1. The same
        ' question can come up twice in a row.
        I = ListView5.Items.Count
        I = Int(I * (Rnd() + 0))

        EnglishQuestionDevoirAntonym = ListView5.Items(I)
        OperationFait.Text = EnglishQuestionDevoirAntonym.SubItems(0).Text & EnglishQuestionDevoirAntonym.SubItems(1).Text
        ' Refreshes the hidden expected answer used by the grader and the timeout handler.
        Tampon1Ok.Text = EnglishQuestionDevoirAntonym.SubItems(3).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Both buttons are disabled until the user types. Reponse_TextChanged then enables
        ' BtnReponse.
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
    ''' Counts down one step on each tick. When Chrono reaches 0, the current question is recorded
    ''' as failed in the same way BtnReponse_Click records a wrong answer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label holds the remaining time as text, and -= converts it to a number and back on
        ' each tick.
        Chrono.Text -= 1
        ' The comparison is numeric, so only an exact 0 triggers the timeout. Stopping the timer
        ' here keeps the count from going negative.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Whatever is in Reponse at this moment is recorded as the user's answer, possibly
            ' partial or empty.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text & EnglishQuestionDevoirAntonym.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text & EnglishQuestionDevoirAntonym.SubItems(2).Text & ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' A timeout always uses row 1, the wrong-answer remark and points, without comparing
            ' the typed text.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full allowance. For example, an allowance of
            ' 60 gives 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' The same 15-column row as in BtnReponse_Click is built here, so both writers produce
            ' rows the file writer can read back.
            If ListView1.Items.Count = 0 Then
                Dim cles As Byte()
                Dim Secret As Byte()
                Dim dn As Byte()
                Dim ds As Byte()
                Dim desp As System.Security.Cryptography.DESCryptoServiceProvider
                Dim desp2 As System.Security.Cryptography.DESCryptoServiceProvider
                Dim EncrDecr As System.Security.Cryptography.ICryptoTransform
                Dim EncrDecr2 As System.Security.Cryptography.ICryptoTransform
                Dim itm As ListViewItem
                itm = ListView1.Items.Add(DateDuJour.Text)
                itm.SubItems.Add(NomUtilisateur.Text)
                itm.SubItems.Add(MatiereFait.Text)
                itm.SubItems.Add(LessonFait.Text)
                itm.SubItems.Add(NiveauFait.Text)
                itm.SubItems.Add(OperationFait.Text)
                Secret = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desp = New System.Security.Cryptography.DESCryptoServiceProvider
                desp.Key = cles
                desp.IV = cles
                EncrDecr = desp.CreateEncryptor
                dn = EncrDecr.TransformFinalBlock(Secret, 0, Secret.Length)
                reponseCoder = System.Convert.ToBase64String(dn)
                itm.SubItems.Add(reponseCoder)
                Secret = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desp2 = New System.Security.Cryptography.DESCryptoServiceProvider
                desp2.Key = cles
                desp2.IV = cles
                EncrDecr2 = desp2.CreateEncryptor
                ds = EncrDecr2.TransformFinalBlock(Secret, 0, Secret.Length)
                reponseOkCoder = System.Convert.ToBase64String(ds)
                itm.SubItems.Add(reponseOkCoder)
                itm.SubItems.Add(EnonceFait.Text)
                itm.SubItems.Add(ReponseEnonce.Text)
                itm.SubItems.Add(Observation.Text)
                itm.SubItems.Add(Temps.Text)
                itm.SubItems.Add(Point.Text)
                itm.SubItems.Add(Reste.Text)
                itm.SubItems.Add(ResteOk.Text)
                itm = Nothing
            Else

                Dim cles As Byte()
                Dim Secret As Byte()
                Dim dn As Byte()
                Dim ds As Byte()
                Dim desp As System.Security.Cryptography.DESCryptoServiceProvider
                Dim desp2 As System.Security.Cryptography.DESCryptoServiceProvider
                Dim EncrDecr As System.Security.Cryptography.ICryptoTransform
                Dim EncrDecr2 As System.Security.Cryptography.ICryptoTransform
                Dim itm As ListViewItem
                itm = ListView1.Items.Add(DateDuJour.Text)
                itm.SubItems.Add(NomUtilisateur.Text)
                itm.SubItems.Add(MatiereFait.Text)
                itm.SubItems.Add(LessonFait.Text)
                itm.SubItems.Add(NiveauFait.Text)
                itm.SubItems.Add(OperationFait.Text)
                Secret = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desp = New System.Security.Cryptography.DESCryptoServiceProvider
                desp.Key = cles
                desp.IV = cles
                EncrDecr = desp.CreateEncryptor
                dn = EncrDecr.TransformFinalBlock(Secret, 0, Secret.Length)
                reponseCoder = System.Convert.ToBase64String(dn)
                itm.SubItems.Add(reponseCoder)
                Secret = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                cles = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desp2 = New System.Security.Cryptography.DESCryptoServiceProvider
                desp2.Key = cles
                desp2.IV = cles
                EncrDecr2 = desp2.CreateEncryptor
                ds = EncrDecr2.TransformFinalBlock(Secret, 0, Secret.Length)
                reponseOkCoder = System.Convert.ToBase64String(ds)
                itm.SubItems.Add(reponseOkCoder)
                itm.SubItems.Add(EnonceFait.Text)
                itm.SubItems.Add(ReponseEnonce.Text)
                itm.SubItems.Add(Observation.Text)
                itm.SubItems.Add(Temps.Text)
                itm.SubItems.Add(Point.Text)
                itm.SubItems.Add(Reste.Text)
                itm.SubItems.Add(ResteOk.Text)
                itm = Nothing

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
            ' Rewrites the whole log, exactly as BtnReponse_Click does after a submitted answer.
            Dim sw As New IO.StreamWriter(textfile1)
            For Each ITMOK As ListViewItem In ListView1.Items
                sw.WriteLine(ITMOK.Text & "|" & ITMOK.SubItems(1).Text & "|" & ITMOK.SubItems(2).Text & "|" & ITMOK.SubItems(3).Text & "|" & ITMOK.SubItems(4).Text & "|" & ITMOK.SubItems(5).Text & "|" & ITMOK.SubItems(6).Text & "|" & ITMOK.SubItems(7).Text & "|" & ITMOK.SubItems(8).Text & "|" & ITMOK.SubItems(9).Text & "|" & ITMOK.SubItems(10).Text & "|" & ITMOK.SubItems(11).Text & "|" & ITMOK.SubItems(12).Text & "|" & ITMOK.SubItems(13).Text & "|" & ITMOK.SubItems(14).Text)
            Next
            sw.Close()
            BtnReponse.Enabled = False
            ' Unlike the submit path, where the grading blocks enable it, BtnOperation is enabled
            ' here so the user can move on after a timeout.
            BtnOperation.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Any change to the answer box allows submitting, including changes made by code. That is why
    ''' callers that clear Reponse disable BtnReponse afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
