Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirArticle
    Inherits System.Windows.Forms.Form

    Private Sub C1DevoirArticle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 holds the saved answer history. Fill_TreeView shows no message on failure, so
        ' a missing history file just leaves ListView1 empty and the form keeps loading.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Row 0 of ListView4 supplies the time limit (column 2) and the result for a correct
        ' answer (columns 0 and 1). Row 1 supplies the result for a wrong or timed-out answer.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Each row of ListView5 is one question and needs at least five columns. Column 3 holds
        ' the expected answer, and columns 0, 1, 2 and 4 make up the displayed text.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirArticle.txt", "|")
        NiveauFait.Items.Add("Articles")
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

        ' DateDuJour and NomUtilisateur are copied into column 0 and column 1 of every history
        ' row. They are refreshed again after each recorded answer.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject label always comes from row 2, column 0 of Matiere.txt. This does not depend
        ' on which question is picked.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(2).Text

        EnglishQuestionDevoirArticle = ListView5.Items(i)

        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim a As Integer
        ' Int(20 * Rnd()) gives a whole number from 0 to 19, and Nombre2 gets 1 to 100. For
        ' example, Rnd values 0.16 and 0.06 give a = 3 and Nombre2 = 7, so Nombre1 = 21. Implicit
        ' string-to-number conversion does the multiply.
        a = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = (Nombre2.Text * a)


        i = ListView5.Items.Count
        ' This scales Rnd into a row index from 0 to Count - 1. With 40 questions and Rnd = 0.999,
        ' i = Int(39.96) = 39. An empty ListView5 gives i = 0, and Items(0) then throws.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        ' The visible question joins columns 0, 1, 2 and 4 with no separator. Column 3 is left out
        ' so the answer is not shown.
        OperationFait.Text = (EnglishQuestionDevoirArticle.SubItems(0).Text) & (EnglishQuestionDevoirArticle.SubItems(1).Text) & (EnglishQuestionDevoirArticle.SubItems(2).Text) & (EnglishQuestionDevoirArticle.SubItems(4).Text)
        ' The expected answer is kept in Tampon1Ok. Both the click handler and the timeout handler
        ' compare against it or copy it from there.
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

        ' Question state: clear the result markers, enable typing in Reponse, and lock the level
        ' choice while a question is open.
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

        ' Clearing Reponse only raises TextChanged if it held text. This keeps BtnReponse disabled
        ' until the user types.
        ReponseOk.Text = ""
        Reponse.Text = ""


    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, turning each line into one row and each
    ''' "|"-separated field into a column. Rows are appended, never cleared, so calling it twice
    ''' duplicates them. It returns False on any exception and does so silently.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim sLine As String = Nothing
        Dim bSucceeded As Boolean = False
        Dim sSplitLine() As String
        Dim itmx As ListViewItem
        Dim fileReader As System.IO.StreamReader

        Try
            sLine = ""

            ' The textfile1 field is used only when an empty path is passed. An omitted argument
            ' takes the default path instead.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passed is replaced, so splitting is always on "|".
            sSeperator = "|"
            ' Opening the reader throws when the file is missing. Control then jumps to Catch with
            ' bSucceeded still False, before the Exists test is reached.
            fileReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop. The inner test
                ' keeps that final Nothing from being split.
                Do
                    sLine = fileReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' A line "a|b|c" becomes a row with text "a" and subitems "b" and "c". An
                        ' empty line still yields one row with a single empty column.
                        sSplitLine = sLine.Split(CChar(sSeperator))
                        itmx = New ListViewItem(sSplitLine)
                        ListView1.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing
                fileReader.Close()
            End If
            ' This is reached only if every line was read without an exception. An empty file also
            ' counts as success, with no rows added.
            bSucceeded = True
        Catch ex As Exception

        End Try
        Return bSucceeded
    End Function

    ''' <summary>
    ''' Same reader as Fill_TreeView, but it fills ListView2, falls back to textfile2, and reports
    ''' failures to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim al2 As New ArrayList
        Dim sLine2 As String = Nothing
        Dim bSucceeded2 As Boolean = False
        Dim sSplitLine2() As String
        Dim itmx2 As ListViewItem
        Dim fileReader2 As System.IO.StreamReader

        Try
            sLine2 = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            fileReader2 = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine2 = fileReader2.ReadLine
                    If Not sLine2 Is Nothing Then
                        sSplitLine2 = sLine2.Split(CChar(sSeperator))
                        itmx2 = New ListViewItem(sSplitLine2)
                        ListView2.Items.Add(itmx2)
                    End If
                Loop Until sLine2 Is Nothing
                fileReader2.Close()
            End If
            bSucceeded2 = True
        Catch ex As Exception
            ' Shows the path with the exception text so the failing file can be identified. The
            ' function still returns False and the caller carries on.
            MessageBox.Show(sPath & " : " & ex.Message)

        End Try
        Return bSucceeded2
    End Function

    ''' <summary>
    ''' Same reader again, filling ListView3 and falling back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim al3 As New ArrayList
        Dim sLine3 As String = Nothing
        Dim bSucceeded3 As Boolean = False
        Dim sSplitLine3() As String
        Dim itmx3 As ListViewItem
        Dim fileReader3 As System.IO.StreamReader

        Try
            sLine3 = ""

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            fileReader3 = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine3 = fileReader3.ReadLine
                    If Not sLine3 Is Nothing Then
                        sSplitLine3 = sLine3.Split(CChar(sSeperator))
                        itmx3 = New ListViewItem(sSplitLine3)
                        ListView3.Items.Add(itmx3)
                    End If
                Loop Until sLine3 Is Nothing
                fileReader3.Close()
            End If
            bSucceeded3 = True
        Catch ex As Exception
            MessageBox.Show(sPath & " : " & ex.Message)

        End Try
        Return bSucceeded3
    End Function

    ''' <summary>
    ''' Same reader again, filling ListView4 and falling back to textfile4. Its rows hold the time
    ''' limit and the right and wrong result values.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim al4 As New ArrayList
        Dim sLine4 As String = Nothing
        Dim bSucceeded4 As Boolean = False
        Dim sSplitLine4() As String
        Dim itmx4 As ListViewItem
        Dim fileReader4 As System.IO.StreamReader

        Try
            sLine4 = ""

            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            fileReader4 = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine4 = fileReader4.ReadLine
                    If Not sLine4 Is Nothing Then
                        sSplitLine4 = sLine4.Split(CChar(sSeperator))
                        itmx4 = New ListViewItem(sSplitLine4)
                        ListView4.Items.Add(itmx4)
                    End If
                Loop Until sLine4 Is Nothing
                fileReader4.Close()
            End If
            bSucceeded4 = True
        Catch ex As Exception
            MessageBox.Show(sPath & " : " & ex.Message)

        End Try
        Return bSucceeded4
    End Function

    ''' <summary>
    ''' Same reader again, filling ListView5 (the question bank) and falling back to textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim sLine As String = Nothing
        Dim bSucceeded As Boolean = False
        Dim sSplitLine() As String
        Dim itmx As ListViewItem
        Dim fileReader As System.IO.StreamReader

        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            fileReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = fileReader.ReadLine
                    If Not sLine Is Nothing Then
                        sSplitLine = sLine.Split(CChar(sSeperator))
                        itmx = New ListViewItem(sSplitLine)
                        ListView5.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing
                fileReader.Close()
            End If
            bSucceeded = True
        Catch ex As Exception
            MessageBox.Show(sPath & " : " & ex.Message)

        End Try
        Return bSucceeded
    End Function

    ''' <summary>
    ''' Grades the typed answer, shows the result, appends a history row with both answers
    ''' encrypted, and rewrites the whole history file. It ends with the answer button disabled and
    ''' the next-question button enabled.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon1Ok.Text
        ' This rebuilds the sentence twice, from question columns 1 and 4: once with the user's
        ' answer in the gap and once with the expected answer.
        EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & (Reponse.Text) & EnglishQuestionDevoirArticle.SubItems(4).Text
        ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & (ReponseOk.Text) & EnglishQuestionDevoirArticle.SubItems(4).Text


        ' A plain string comparison with no trimming, so a trailing space or a different spelling
        ' counts as wrong. The two If blocks test opposite conditions on values neither block
        ' changes, so exactly one of them runs.
        If Reponse.Text = Tampon1Ok.Text Then

            ' Stopping the timer first keeps Timer1_Tick from also reaching zero and recording a
            ' second row for the same question.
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

            ' A correct answer takes its observation and points from row 0 of OptionResultat.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the limit minus what is left on the countdown. For example, a limit
            ' of 30 with Chrono at 12 gives 18.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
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

            ' A wrong answer takes its observation and points from row 1, the same row the timeout
            ' path uses.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
        End If

        ' Both branches build the same 15-column row: date, user, subject, lesson, level,
        ' question, encrypted answer, encrypted expected answer, the two sentences, observation,
        ' time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            Dim a As ListViewItem
            a = ListView1.Items.Add(DateDuJour.Text)
            a.SubItems.Add(NomUtilisateur.Text)
            a.SubItems.Add(MatiereFait.Text)
            a.SubItems.Add(LessonFait.Text)
            a.SubItems.Add(NiveauFait.Text)
            a.SubItems.Add(OperationFait.Text)

            Dim mytext As Byte()
            Dim mykey As Byte()
            Dim desprovider As DESCryptoServiceProvider
            Dim Mycryptotransform As ICryptoTransform
            Dim encryptedtext As Byte()
            ' The user's answer is turned into UTF-8 bytes and DES-encrypted. The Base64 result is
            ' stored in column 6, so the saved file does not hold the answer as plain text.
            mytext = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            mykey = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desprovider = New DESCryptoServiceProvider()
            ' DES takes exactly 8 key bytes. The same 8 bytes serve as both key and IV, so any
            ' change to the key string must keep its UTF-8 length at 8.
            desprovider.Key = mykey
            desprovider.IV = mykey
            Mycryptotransform = desprovider.CreateEncryptor()
            ' With the provider's default PKCS7 padding, the output length rounds up to the next
            ' 8-byte block. A 3-byte answer gives 8 bytes (12 Base64 characters), an 8-byte answer
            ' gives 16 (24 characters), and an empty answer still gives one block.
            encryptedtext = Mycryptotransform.TransformFinalBlock(mytext, 0, mytext.Length)
            reponseCoder = Convert.ToBase64String(encryptedtext)
            a.SubItems.Add(reponseCoder)

            Dim mytext1 As Byte()
            Dim mykey1 As Byte()
            Dim desprovider1 As DESCryptoServiceProvider
            Dim Mycryptotransform1 As ICryptoTransform
            Dim encryptedtext1 As Byte()
            ' The expected answer is encrypted the same way for column 7, with an identical key
            ' and IV.
            mytext1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            mykey1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desprovider1 = New DESCryptoServiceProvider()
            desprovider1.Key = mykey1
            desprovider1.IV = mykey1
            Mycryptotransform1 = desprovider1.CreateEncryptor()
            encryptedtext1 = Mycryptotransform1.TransformFinalBlock(mytext1, 0, mytext1.Length)
            reponseOkCoder = Convert.ToBase64String(encryptedtext1)
            a.SubItems.Add(reponseOkCoder)

            ' Columns 8 to 14 are added in the order the save loop writes them. Changing this
            ' order changes the file layout that Fill_TreeView reads back.
            a.SubItems.Add(EnonceFait.Text)
            a.SubItems.Add(ReponseEnonce.Text)
            a.SubItems.Add(Observation.Text)
            a.SubItems.Add(Temps.Text)
            a.SubItems.Add(Point.Text)
            a.SubItems.Add(Reste.Text)
            a.SubItems.Add(ResteOk.Text)
            a = Nothing

        Else

            Dim a As ListViewItem
            a = ListView1.Items.Add(DateDuJour.Text)
            a.SubItems.Add(NomUtilisateur.Text)
            a.SubItems.Add(MatiereFait.Text)
            a.SubItems.Add(LessonFait.Text)
            a.SubItems.Add(NiveauFait.Text)
            a.SubItems.Add(OperationFait.Text)


            Dim mytext As Byte()
            Dim mykey As Byte()
            Dim desprovider As DESCryptoServiceProvider
            Dim Mycryptotransform As ICryptoTransform
            Dim encryptedtext As Byte()
            mytext = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            mykey = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desprovider = New DESCryptoServiceProvider()
            desprovider.Key = mykey
            desprovider.IV = mykey
            Mycryptotransform = desprovider.CreateEncryptor()
            encryptedtext = Mycryptotransform.TransformFinalBlock(mytext, 0, mytext.Length)
            reponseCoder = Convert.ToBase64String(encryptedtext)
            a.SubItems.Add(reponseCoder)

            Dim mytext1 As Byte()
            Dim mykey1 As Byte()
            Dim desprovider1 As DESCryptoServiceProvider
            Dim Mycryptotransform1 As ICryptoTransform
            Dim encryptedtext1 As Byte()
            mytext1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            mykey1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            desprovider1 = New DESCryptoServiceProvider()
            desprovider1.Key = mykey1
            desprovider1.IV = mykey1
            Mycryptotransform1 = desprovider1.CreateEncryptor()
            encryptedtext1 = Mycryptotransform1.TransformFinalBlock(mytext1, 0, mytext1.Length)
            reponseOkCoder = Convert.ToBase64String(encryptedtext1)
            a.SubItems.Add(reponseOkCoder)

            a.SubItems.Add(EnonceFait.Text)
            a.SubItems.Add(ReponseEnonce.Text)
            a.SubItems.Add(Observation.Text)
            a.SubItems.Add(Temps.Text)
            a.SubItems.Add(Point.Text)
            a.SubItems.Add(Reste.Text)
            a.SubItems.Add(ResteOk.Text)
            a = Nothing

        End If

        ' The row has already copied these fields, so clearing them now affects only the next
        ' question.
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

        ' Opening a StreamWriter on textfile1 truncates the file. It is then rewritten with every
        ' row of ListView1, not just the new one.
        Dim sw As StreamWriter = New StreamWriter(textfile1)

        For Each Ligne As ListViewItem In ListView1.Items
            ' Rows are written with "|", the separator Fill_TreeView splits on, so the file
            ' reloads into the same columns. Every row, including those loaded at startup, must
            ' have 15 columns, or reading SubItems(14) throws.
            sw.WriteLine(Ligne.Text & "|" & Ligne.SubItems(1).Text & "|" & Ligne.SubItems(2).Text & "|" & Ligne.SubItems(3).Text & "|" & Ligne.SubItems(4).Text & "|" & Ligne.SubItems(5).Text & "|" & Ligne.SubItems(6).Text & "|" & Ligne.SubItems(7).Text & "|" & Ligne.SubItems(8).Text & "|" & Ligne.SubItems(9).Text & "|" & Ligne.SubItems(10).Text & "|" & Ligne.SubItems(11).Text & "|" & Ligne.SubItems(12).Text & "|" & Ligne.SubItems(13).Text & "|" & Ligne.SubItems(14).Text)
        Next
        ' Closing the writer flushes the buffered lines to disk. The file may be incomplete until
        ' this runs.
        sw.Close()
        BtnReponse.Enabled = False
    End Sub


    ''' <summary>
    ''' Starts the next question by repeating the startup steps: reset the countdown, pick a random
    ''' question, and set the widgets to the question state.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        ' The countdown restarts from the limit in OptionResultat row 0 on every question.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim a As Integer
        a = Int(20 * (Rnd() + 0))
        ' Same ranges as in Load: a is 0 to 19, Nombre2 is 1 to 100, and Nombre1 is their product.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = (Nombre2.Text * a)

        i = ListView5.Items.Count
        ' A random index from 0 to Count - 1, so the same question can come up again.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        OperationFait.Text = (EnglishQuestionDevoirArticle.SubItems(0).Text) & (EnglishQuestionDevoirArticle.SubItems(1).Text) & (EnglishQuestionDevoirArticle.SubItems(2).Text) & (EnglishQuestionDevoirArticle.SubItems(4).Text)
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Both buttons are disabled until the user types (which re-enables BtnReponse) or the
        ' question is finished (which re-enables BtnOperation).
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        Chrono.Visible = True
        ReponseOk.Text = ""
        ' Reponse is normally empty already after grading, so this usually raises no TextChanged
        ' event.
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' On each tick, counts Chrono down by one. At zero it records the question as failed, in the
    ''' same row format as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        ' Chrono holds a number as text; implicit conversion subtracts 1 and stores the result
        ' back as text.
        Chrono.Text -= 1
        ' This fires only on reaching exactly 0, so the limit read from OptionResultat must be a
        ' positive whole number.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer and both sentences are filled in so the saved row matches what a
            ' graded answer would store.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & (Reponse.Text) & EnglishQuestionDevoirArticle.SubItems(4).Text
            ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & (ReponseOk.Text) & EnglishQuestionDevoirArticle.SubItems(4).Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            ' A timeout is scored with row 1 of OptionResultat, like a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' With Chrono at 0, the recorded time equals the full limit. For example, a limit of
            ' 30 records 30.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

            ' The two branches are the same; the row layout and encryption match BtnReponse_Click
            ' column for column.
            If ListView1.Items.Count = 0 Then

                Dim a As ListViewItem
                a = ListView1.Items.Add(DateDuJour.Text)
                a.SubItems.Add(NomUtilisateur.Text)
                a.SubItems.Add(MatiereFait.Text)
                a.SubItems.Add(LessonFait.Text)
                a.SubItems.Add(NiveauFait.Text)
                a.SubItems.Add(OperationFait.Text)

                Dim mytext As Byte()
                Dim mykey As Byte()
                Dim desprovider As DESCryptoServiceProvider
                Dim Mycryptotransform As ICryptoTransform
                Dim encryptedtext As Byte()
                mytext = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                mykey = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desprovider = New DESCryptoServiceProvider()
                desprovider.Key = mykey
                desprovider.IV = mykey
                Mycryptotransform = desprovider.CreateEncryptor()
                encryptedtext = Mycryptotransform.TransformFinalBlock(mytext, 0, mytext.Length)
                reponseCoder = Convert.ToBase64String(encryptedtext)
                a.SubItems.Add(reponseCoder)

                Dim mytext1 As Byte()
                Dim mykey1 As Byte()
                Dim desprovider1 As DESCryptoServiceProvider
                Dim Mycryptotransform1 As ICryptoTransform
                Dim encryptedtext1 As Byte()
                mytext1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                mykey1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desprovider1 = New DESCryptoServiceProvider()
                desprovider1.Key = mykey1
                desprovider1.IV = mykey1
                Mycryptotransform1 = desprovider1.CreateEncryptor()
                encryptedtext1 = Mycryptotransform1.TransformFinalBlock(mytext1, 0, mytext1.Length)
                reponseOkCoder = Convert.ToBase64String(encryptedtext1)
                a.SubItems.Add(reponseOkCoder)

                a.SubItems.Add(EnonceFait.Text)
                a.SubItems.Add(ReponseEnonce.Text)
                a.SubItems.Add(Observation.Text)
                a.SubItems.Add(Temps.Text)
                a.SubItems.Add(Point.Text)
                a.SubItems.Add(Reste.Text)
                a.SubItems.Add(ResteOk.Text)
                a = Nothing

            Else

                Dim a As ListViewItem
                a = ListView1.Items.Add(DateDuJour.Text)
                a.SubItems.Add(NomUtilisateur.Text)
                a.SubItems.Add(MatiereFait.Text)
                a.SubItems.Add(LessonFait.Text)
                a.SubItems.Add(NiveauFait.Text)
                a.SubItems.Add(OperationFait.Text)

                Dim mytext As Byte()
                Dim mykey As Byte()
                Dim desprovider As DESCryptoServiceProvider
                Dim Mycryptotransform As ICryptoTransform
                Dim encryptedtext As Byte()
                mytext = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                mykey = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desprovider = New DESCryptoServiceProvider()
                desprovider.Key = mykey
                desprovider.IV = mykey
                Mycryptotransform = desprovider.CreateEncryptor()
                encryptedtext = Mycryptotransform.TransformFinalBlock(mytext, 0, mytext.Length)
                reponseCoder = Convert.ToBase64String(encryptedtext)
                a.SubItems.Add(reponseCoder)

                Dim mytext1 As Byte()
                Dim mykey1 As Byte()
                Dim desprovider1 As DESCryptoServiceProvider
                Dim Mycryptotransform1 As ICryptoTransform
                Dim encryptedtext1 As Byte()
                mytext1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                mykey1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                desprovider1 = New DESCryptoServiceProvider()
                desprovider1.Key = mykey1
                desprovider1.IV = mykey1
                Mycryptotransform1 = desprovider1.CreateEncryptor()
                encryptedtext1 = Mycryptotransform1.TransformFinalBlock(mytext1, 0, mytext1.Length)
                reponseOkCoder = Convert.ToBase64String(encryptedtext1)
                a.SubItems.Add(reponseOkCoder)

                a.SubItems.Add(EnonceFait.Text)
                a.SubItems.Add(ReponseEnonce.Text)
                a.SubItems.Add(Observation.Text)
                a.SubItems.Add(Temps.Text)
                a.SubItems.Add(Point.Text)
                a.SubItems.Add(Reste.Text)
                a.SubItems.Add(ResteOk.Text)
                a = Nothing

            End If

            ' This clears the question state after the row is recorded, as the click handler does.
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


            Dim sw As StreamWriter = New StreamWriter(textfile1)

            For Each Ligne As ListViewItem In ListView1.Items
                sw.WriteLine(Ligne.Text & "|" & Ligne.SubItems(1).Text & "|" & Ligne.SubItems(2).Text & "|" & Ligne.SubItems(3).Text & "|" & Ligne.SubItems(4).Text & "|" & Ligne.SubItems(5).Text & "|" & Ligne.SubItems(6).Text & "|" & Ligne.SubItems(7).Text & "|" & Ligne.SubItems(8).Text & "|" & Ligne.SubItems(9).Text & "|" & Ligne.SubItems(10).Text & "|" & Ligne.SubItems(11).Text & "|" & Ligne.SubItems(12).Text & "|" & Ligne.SubItems(13).Text & "|" & Ligne.SubItems(14).Text)
            Next
            sw.Close()
            ' Only BtnOperation is left usable, so the user can move on but cannot answer the
            ' expired question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Typing (or any change to Reponse) enables the answer button. The handlers that clear Reponse
    ''' disable the button again afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
