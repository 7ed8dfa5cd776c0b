Imports System.IO
Partial Public Class PrimaireEnglishDevoirArticle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the current question row in ListView5. Load and BtnOperation_Click set it to a
    ''' value from 0 to Count-1 before reading ListView5.Items(i).
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' These hold the Base64 text of the last encrypted given answer and expected answer. Each save
    ''' overwrites both, then adds them as columns 6 and 7 of the new history row.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Load fills five list views from pipe-separated files, then draws the first question and
    ''' starts the countdown. The indexing below needs ListView2 to hold at least three rows,
    ''' ListView3 one row with three fields, ListView4 two rows with three fields and ListView5 one
    ''' row with five fields; otherwise it throws.
    ''' </summary>
    Private Sub PrimaireEnglishDevoirArticle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 receives the saved history rows. BtnReponse_Click and Timer1_Tick each append
        ' one row per question and then write the whole list back to textfile1, so every row
        ' loaded here must carry at least 15 fields.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView4 drives scoring. Row 0 gives the observation, points and time limit for a
        ' correct answer, and row 1 gives the observation and points for a wrong or timed-out one.
        ' Column 2 of row 0 is also where the countdown starts.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Each ListView5 row is one article question. Column 3 holds the expected answer, and
        ' columns 1 and 4 are the sentence parts around the blank.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirArticle.txt", "|")

        ' The level box gets a single fixed entry, which is selected at once and later locked, so
        ' every saved row records the same level in column 4.
        NiveauFait.Items.Add("Articles")
        NiveauFait.Text = NiveauFait.Items(0)

        ' These lines set the idle layout. The block after the random draw immediately replaces it
        ' with the answering layout, so the visibility the user sees comes from the later
        ' assignments.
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

        ' DateDuJour and NomUtilisateur become columns 0 and 1 of each saved row. Both are
        ' refreshed after every save, so the next row gets a new timestamp.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject is the first field of the third row of Matiere.txt. The lesson is the third
        ' field of the first row of Lecon.txt.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(2).Text


        ' With i still 0 here, this takes the first question row. The random pick below replaces
        ' it before anything reads it.
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        'Chronometre
        Timer1.Start()
        ' The countdown starts from the time limit in row 0, column 2 of ListView4. Timer1_Tick
        ' subtracts 1 from this text on each tick and treats reaching 0 as a timeout.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' Nombre aléatoire
        Randomize()
        ' Int(20 * Rnd()) yields 0 to 19, and Int(100 * Rnd()) + 1 yields 1 to 100. For example,
        ' Rnd values 0.17 then 0.064 give 3 and 7, so Nombre1 shows 21. The product relies on VB
        ' converting Nombre2.Text back to a number.
        Dim Nombre4 As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Nombre4

        i = ListView5.Items.Count
        ' Int(Count * Rnd()) picks an index from 0 to Count-1 because Rnd stays below 1. With 12
        ' questions and Rnd 0.5 it picks row 6. An empty ListView5 gives index 0, and the access
        ' below throws.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        ' The prompt joins columns 0, 1, 2 and 4, so column 2 is the marker shown in place of the
        ' answer kept in column 3. Fields "1) ", "She is ", "___", "a", " doctor." show "1) She is
        ' ___ doctor." and expect "a".
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ' The expected answer is parked in Tampon1Ok. ReponseOk stays empty until the answer is
        ' submitted or time runs out.
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        masquer.Visible = False

        ' Only the answer box is enabled here. BtnReponse stays disabled until Reponse_TextChanged
        ' fires on the first edit.
        Reponse.Enabled = True

        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        Chrono.Visible = True

        ' Locking the level box keeps NiveauFait.Text fixed for every saved row.
        NiveauFait.Enabled = False

        Reste.Visible = False

        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub
    ''' <summary>
    ''' Reads a pipe-separated file into ListView1, one ListViewItem per line, with the first field
    ''' as the item text and the rest as subitems. It returns True when the read finishes. An empty
    ''' path falls back to textfile1, and the separator argument is replaced by "|" whatever the
    ''' caller passes.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems As String,
            itm As ListViewItem,
            aryItemArray() As String,
            v_SubItems As New ArrayList,
            sr As StreamReader,
            bResult As Boolean = False,
            sLine As String

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"
            ' A missing or unreadable file makes this constructor throw. The empty Catch then
            ' skips the rest, so the function returns False and the list is unchanged.
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details    'Force the listview to go into details view
                ListView1.GridLines = True       'Set the grid lines to true
                ListView1.FullRowSelect = True   'Select the entire row instead of just the label
                ' sLine starts as "" so the loop body runs at least once. ReadLine returns Nothing
                ' at end of file, and the inner test drops that value before the loop ends. A
                ' blank line still becomes a one-field row with empty text.
                While Not sLine Is Nothing
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sItems = sLine
                        ' Splitting on "|" keeps empty fields, so "a||c" gives three fields with
                        ' an empty middle one. A line without "|" gives a single-field row.
                        aryItemArray = sItems.Split(sSeperator)
                        itm = New ListViewItem(aryItemArray)
                        ListView1.Items.Add(itm)
                    End If
                End While
                sr.Close()
            End If

            ' This line is reached only when no exception occurred. Load ignores the returned
            ' value.
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult

    End Function

    ''' <summary>
    ''' Same read into ListView2, with textfile2 as the empty-path fallback. Load takes the subject
    ''' name from the third row of this list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems As String,
            itm As ListViewItem,
            aryItemArray() As String,
            v_SubItems As New ArrayList,
            sr As StreamReader,
            bResult As Boolean = False,
            sLine As String

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details    'Force the listview to go into details view
                ListView2.GridLines = True       'Set the grid lines to true
                ListView2.FullRowSelect = True   'Select the entire row instead of just the label
                While Not sLine Is Nothing
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sItems = sLine
                        aryItemArray = sItems.Split(sSeperator)
                        itm = New ListViewItem(aryItemArray)
                        ListView2.Items.Add(itm)
                    End If
                End While
                sr.Close()
            End If

            bResult = True
        Catch ex As Exception
        End Try
        Return bResult

    End Function

    ''' <summary>
    ''' Same read into ListView3, with textfile3 as the fallback. Load takes the lesson name from
    ''' the third field of its first row.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems As String,
            itm As ListViewItem,
            aryItemArray() As String,
            v_SubItems As New ArrayList,
            sr As StreamReader,
            bResult As Boolean = False,
            sLine As String

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details    'Force the listview to go into details view
                ListView3.GridLines = True       'Set the grid lines to true
                ListView3.FullRowSelect = True   'Select the entire row instead of just the label
                While Not sLine Is Nothing
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sItems = sLine
                        aryItemArray = sItems.Split(sSeperator)
                        itm = New ListViewItem(aryItemArray)
                        ListView3.Items.Add(itm)
                    End If
                End While
                sr.Close()
            End If

            bResult = True
        Catch ex As Exception
        End Try
        Return bResult

    End Function
    ''' <summary>
    ''' Same read into ListView4, with textfile4 as the fallback. Its rows 0 and 1 supply the
    ''' countdown limit and the two scoring outcomes.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems As String,
            itm As ListViewItem,
            aryItemArray() As String,
            v_SubItems As New ArrayList,
            sr As StreamReader,
            bResult As Boolean = False,
            sLine As String

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details    'Force the listview to go into details view
                ListView4.GridLines = True       'Set the grid lines to true
                ListView4.FullRowSelect = True   'Select the entire row instead of just the label
                While Not sLine Is Nothing
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sItems = sLine
                        aryItemArray = sItems.Split(sSeperator)
                        itm = New ListViewItem(aryItemArray)
                        ListView4.Items.Add(itm)
                    End If
                End While
                sr.Close()
            End If

            bResult = True
        Catch ex As Exception
        End Try
        Return bResult

    End Function
    ''' <summary>
    ''' Same read into ListView5, with textfile5 as the fallback. Every random question pick indexes
    ''' into this list.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems As String,
            itm As ListViewItem,
            aryItemArray() As String,
            v_SubItems As New ArrayList,
            sr As StreamReader,
            bResult As Boolean = False,
            sLine As String

        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details    'Force the listview to go into details view
                ListView5.GridLines = True       'Set the grid lines to true
                ListView5.FullRowSelect = True   'Select the entire row instead of just the label
                While Not sLine Is Nothing
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sItems = sLine
                        aryItemArray = sItems.Split(sSeperator)
                        itm = New ListViewItem(aryItemArray)
                        ListView5.Items.Add(itm)
                    End If
                End While
                sr.Close()
            End If

            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function


    ''' <summary>
    ''' Grades the typed answer, appends one history row to ListView1 and rewrites the history file.
    ''' The answer is compared to Tampon1Ok as an exact string, after the expected answer is copied
    ''' into ReponseOk for display.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text

        ' Both statements put a text between columns 1 and 4 of the question. EnonceFait uses the
        ' learner's answer and ReponseEnonce the expected one. With "She is ", " doctor." and
        ' answer "an", they read "She is an doctor." and "She is a doctor.".
        EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text

        ' The two If blocks test opposite conditions on texts that do not change in between, so
        ' exactly one runs. Both stop the countdown and enable BtnOperation for the next question.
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

            ' A correct answer takes its observation and points from row 0 of ListView4.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the start value minus what is left on the countdown, with both
            ' converted from text. A limit of 30 with 12 left stores 18.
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

            ' A wrong answer scores from row 1, while the elapsed time still uses the limit in row
            ' 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If


        ' Both branches append the same 15-column row: date, user, subject, lesson, level, prompt,
        ' encrypted answer, encrypted expected answer, the two statements, observation, time,
        ' points, Reste and ResteOk. The writer below emits subitems 0 to 14 by position, so this
        ' order matters.
        If ListView1.Items.Count = 0 Then
            Dim Addchar As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            Addchar.SubItems.Add(NomUtilisateur.Text)
            Addchar.SubItems.Add(MatiereFait.Text)
            Addchar.SubItems.Add(LessonFait.Text)
            Addchar.SubItems.Add(NiveauFait.Text)
            Addchar.SubItems.Add(OperationFait.Text)

            ' The answer is DES-encrypted with the same literal as Key and IV, using the
            ' provider's default CBC mode and PKCS7 padding, then Base64-encoded. Equal answers
            ' therefore always give equal text. An empty answer still pads to one 8-byte block,
            ' which is 12 Base64 characters.
            Dim cle3 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim IV3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES3 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DES3.Key = IV3
            DES3.IV = IV3
            Dim DESEncrypt3 As System.Security.Cryptography.ICryptoTransform = DES3.CreateEncryptor()
            Dim Buffer3 As Byte() = DESEncrypt3.TransformFinalBlock(cle3, 0, cle3.Length)
            reponseCoder = System.Convert.ToBase64String(Buffer3)
            Addchar.SubItems.Add(reponseCoder)

            ' The expected answer gets identical treatment, so columns 6 and 7 hold comparable
            ' ciphertext. Base64 never contains "|", so neither column breaks the line format.
            Dim cle4 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim IV4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES4 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DES4.Key = IV4
            DES4.IV = IV4
            Dim DESEncrypt4 As System.Security.Cryptography.ICryptoTransform = DES4.CreateEncryptor()
            Dim Buffer4 As Byte() = DESEncrypt4.TransformFinalBlock(cle4, 0, cle4.Length)
            reponseOkCoder = System.Convert.ToBase64String(Buffer4)
            Addchar.SubItems.Add(reponseOkCoder)

            Addchar.SubItems.Add(EnonceFait.Text)
            Addchar.SubItems.Add(ReponseEnonce.Text)

            Addchar.SubItems.Add(Observation.Text)
            Addchar.SubItems.Add(Temps.Text)
            Addchar.SubItems.Add(Point.Text)

            ' Reste and ResteOk are recorded as they stand. Only Reste is cleared between
            ' questions.
            Addchar.SubItems.Add(Reste.Text)
            Addchar.SubItems.Add(ResteOk.Text)

        Else
            Dim Adchar As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            Adchar.SubItems.Add(NomUtilisateur.Text)
            Adchar.SubItems.Add(MatiereFait.Text)
            Adchar.SubItems.Add(LessonFait.Text)
            Adchar.SubItems.Add(NiveauFait.Text)
            Adchar.SubItems.Add(OperationFait.Text)

            Dim cle3 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim IV3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES3 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DES3.Key = IV3
            DES3.IV = IV3
            Dim DESEncrypt3 As System.Security.Cryptography.ICryptoTransform = DES3.CreateEncryptor()
            Dim Buffer3 As Byte() = DESEncrypt3.TransformFinalBlock(cle3, 0, cle3.Length)
            reponseCoder = System.Convert.ToBase64String(Buffer3)
            Adchar.SubItems.Add(reponseCoder)

            Dim cle4 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim IV4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES4 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DES4.Key = IV4
            DES4.IV = IV4
            Dim DESEncrypt4 As System.Security.Cryptography.ICryptoTransform = DES4.CreateEncryptor()
            Dim Buffer4 As Byte() = DESEncrypt4.TransformFinalBlock(cle4, 0, cle4.Length)
            reponseOkCoder = System.Convert.ToBase64String(Buffer4)
            Adchar.SubItems.Add(reponseOkCoder)

            Adchar.SubItems.Add(EnonceFait.Text)
            Adchar.SubItems.Add(ReponseEnonce.Text)

            Adchar.SubItems.Add(Observation.Text)
            Adchar.SubItems.Add(Temps.Text)
            Adchar.SubItems.Add(Point.Text)

            Adchar.SubItems.Add(Reste.Text)
            Adchar.SubItems.Add(ResteOk.Text)
        End If

        ' The reset must follow the row creation because the row reads these controls. Clearing a
        ' non-empty Reponse raises Reponse_TextChanged and re-enables BtnReponse, which the last
        ' line of this method undoes.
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

        ' Replaces textfile1 with every ListView1 row, including the rows loaded at startup. A row
        ' with fewer than 15 fields makes the SubItems(14) lookup throw.
        Dim ss As New StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items
            ss.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
        Next
        ss.Close()

        ' Disabling comes last so the TextChanged raised by clearing Reponse above does not leave
        ' the button active.
        BtnReponse.Enabled = False

    End Sub

    'Operation---------------------------------------------------------

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'Chrono----------------------------------------------------------
        Timer1.Start()
        ' Starts the next question by repeating the countdown restart, random draws and question
        ' pick from the end of Load. It then returns the controls to the answering state.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' Nombre aléatoire
        Randomize()
        ' The ranges are the same as in Load, 0 to 19 times 1 to 100, so Nombre1 ranges from 0 to
        ' 1900.
        Dim Nombre2nd As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Nombre2nd


        ' Each pick is independent of the previous one, so the same question can come up twice in
        ' a row.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        masquer.Visible = False

        ' BtnOperation stays disabled until the question is answered or timed out, which keeps
        ' only one question in play.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True

        Reste.Enabled = True

        NiveauFait.Enabled = False

        Reste.Visible = False

        Chrono.Visible = True

        ReponseOk.Text = ""
        ' Reponse is normally already empty after a save, so no TextChanged fires and BtnReponse
        ' stays off until the learner types.
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
    'Chrono
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'chrono
        Chrono.Text -= 1
        ' Chrono's text is lowered by 1 per tick through VB's text-to-number conversion. When it
        ' equals 0, the question is recorded as a miss, using the same row layout and file rewrite
        ' as BtnReponse_Click. The limit in ListView4 must be a positive whole number for the
        ' count to land on 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Whatever is in Reponse at this moment is saved as the given answer. The outcome
            ' always comes from row 1 of ListView4, even when that text matches the expected one.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
            ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The remaining count is 0 here, so the stored time always equals the full limit, for
            ' example 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Builds the same 15-column row as a submitted answer, so both paths produce lines of
            ' one shape for the writer below and for Fill_TreeView to read back.
            If ListView1.Items.Count = 0 Then
                Dim Addchar As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                Addchar.SubItems.Add(NomUtilisateur.Text)
                Addchar.SubItems.Add(MatiereFait.Text)
                Addchar.SubItems.Add(LessonFait.Text)
                Addchar.SubItems.Add(NiveauFait.Text)
                Addchar.SubItems.Add(OperationFait.Text)

                Dim cle3 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim IV3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES3 As New System.Security.Cryptography.DESCryptoServiceProvider()
                DES3.Key = IV3
                DES3.IV = IV3
                Dim DESEncrypt3 As System.Security.Cryptography.ICryptoTransform = DES3.CreateEncryptor()
                Dim Buffer3 As Byte() = DESEncrypt3.TransformFinalBlock(cle3, 0, cle3.Length)
                reponseCoder = System.Convert.ToBase64String(Buffer3)
                Addchar.SubItems.Add(reponseCoder)

                Dim cle4 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim IV4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES4 As New System.Security.Cryptography.DESCryptoServiceProvider()
                DES4.Key = IV4
                DES4.IV = IV4
                Dim DESEncrypt4 As System.Security.Cryptography.ICryptoTransform = DES4.CreateEncryptor()
                Dim Buffer4 As Byte() = DESEncrypt4.TransformFinalBlock(cle4, 0, cle4.Length)
                reponseOkCoder = System.Convert.ToBase64String(Buffer4)
                Addchar.SubItems.Add(reponseOkCoder)

                Addchar.SubItems.Add(EnonceFait.Text)
                Addchar.SubItems.Add(ReponseEnonce.Text)

                Addchar.SubItems.Add(Observation.Text)
                Addchar.SubItems.Add(Temps.Text)
                Addchar.SubItems.Add(Point.Text)
                Addchar.SubItems.Add(Reste.Text)
                Addchar.SubItems.Add(ResteOk.Text)


            Else
                Dim Adchar As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                Adchar.SubItems.Add(NomUtilisateur.Text)
                Adchar.SubItems.Add(MatiereFait.Text)
                Adchar.SubItems.Add(LessonFait.Text)
                Adchar.SubItems.Add(NiveauFait.Text)
                Adchar.SubItems.Add(OperationFait.Text)

                Dim cle3 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim IV3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES3 As New System.Security.Cryptography.DESCryptoServiceProvider()
                DES3.Key = IV3
                DES3.IV = IV3
                Dim DESEncrypt3 As System.Security.Cryptography.ICryptoTransform = DES3.CreateEncryptor()
                Dim Buffer3 As Byte() = DESEncrypt3.TransformFinalBlock(cle3, 0, cle3.Length)
                reponseCoder = System.Convert.ToBase64String(Buffer3)
                Adchar.SubItems.Add(reponseCoder)

                Dim cle4 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim IV4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES4 As New System.Security.Cryptography.DESCryptoServiceProvider()
                DES4.Key = IV4
                DES4.IV = IV4
                Dim DESEncrypt4 As System.Security.Cryptography.ICryptoTransform = DES4.CreateEncryptor()
                Dim Buffer4 As Byte() = DESEncrypt4.TransformFinalBlock(cle4, 0, cle4.Length)
                reponseOkCoder = System.Convert.ToBase64String(Buffer4)
                Adchar.SubItems.Add(reponseOkCoder)

                Adchar.SubItems.Add(EnonceFait.Text)
                Adchar.SubItems.Add(ReponseEnonce.Text)

                Adchar.SubItems.Add(Observation.Text)
                Adchar.SubItems.Add(Temps.Text)
                Adchar.SubItems.Add(Point.Text)
                Adchar.SubItems.Add(Reste.Text)
                Adchar.SubItems.Add(ResteOk.Text)
            End If

            ' Fields are cleared only after the row has read them. The TextChanged raised by
            ' clearing Reponse is reversed when BtnReponse is disabled below.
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

            ' Performs the same full rewrite of textfile1 as after a submitted answer.
            Dim ss As New StreamWriter(textfile1)
            For Each itm As ListViewItem In ListView1.Items
                ss.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
            Next
            ss.Close()

            BtnReponse.Enabled = False
            ' On the timeout path, this is the only point where BtnOperation becomes available
            ' again, after the save.
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box enables submission, including a clear done from code. That is
    ''' why each saving path disables BtnReponse after its reset.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
