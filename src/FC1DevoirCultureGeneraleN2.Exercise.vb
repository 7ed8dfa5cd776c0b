Partial Public Class FC1DevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It loads the five pipe-delimited data files into ListView1 to
    ''' ListView5, then reads fixed rows and columns from them, so each file must have at least the
    ''' rows indexed below. Finally it draws the first question and starts the countdown.
    ''' </summary>
    Private Sub FC1DevoirCultureGeneraleN2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionCultureGeneraleN2.txt", "|")


        ' The level list gets "2" added on every load, and the combo shows its first entry. That
        ' entry is the level written into each result record.
        NiveauFait.Items.Add("2")
        NiveauFait.Text = NiveauFait.Items.Item(0)

        ' This block puts the form in its idle state: verdict images and texts hidden, buttons
        ' disabled, answer box locked. The block at 51 then switches straight to the answering
        ' state, because a question is drawn right here.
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

        ' The date is stored as text in the current culture's format. It becomes the first column
        ' of the result record.
        DateDuJour.Text = Date.Now
        ' The user name is read from the Login control on the Identification form.
        NomUtilisateur.Text = Identification.Login.Text
        ' Reads the subject from the sixth row (index 5) of the subject list. The subject file
        ' must therefore hold at least six lines, or indexing throws and the form fails to load.
        MatiereFait.Text = ListView2.Items(5).SubItems(0).Text
        ' Reads the lesson from the fifth column of the first lesson row. That row must split into
        ' at least five fields.
        LessonFait.Text = ListView3.Items(0).SubItems(4).Text
        FQuestionCultureGeneraleN2 = ListView5.Items(i)
        Timer1.Start()
        ' Column 2 of the first OptionResultat row holds the starting countdown value. It must be
        ' numeric, because Timer1_Tick does arithmetic on Chrono.Text.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim k As Integer
        ' k falls in 0..19 and Nombre2 in 1..100, so Nombre1 is always a multiple of Nombre2. For
        ' example, Rnd values 0.5 and 0.37 give k = 10, Nombre2 = 38 and Nombre1 = 380.
        k = Int(20 * Rnd())
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * k
        i = ListView5.Items.Count
        ' Picks a random row index in 0..Count-1. For example, 5 questions and Rnd 0.93 give
        ' Int(4.65) = 4. An empty question file gives index 0, and the Items(0) access below
        ' throws.
        i = Int(i * Rnd())
        FQuestionCultureGeneraleN2 = ListView5.Items(i)
        ' Column 0 of the question row is the question text and column 1 is the expected answer.
        ' The answer is held in the hidden Tampon1Ok and compared later.
        OperationFait.Text = FQuestionCultureGeneraleN2.SubItems(0).Text
        Tampon1Ok.Text = FQuestionCultureGeneraleN2.SubItems(1).Text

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
        ' Clearing Reponse raises TextChanged only if the text actually changes, and that handler
        ' enables BtnReponse.
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub
    ''' <summary>
    ''' Reads the file line by line and splits each line on the pipe. The first field becomes the
    ''' item text and the rest become subitems, appended to ListView1 without clearing it. It
    ''' returns True when reading completes and False if any exception occurs, since the Catch
    ''' swallows it. The separator argument is always overwritten with "|".
    ''' </summary>
    Private Function Fill_TreeView(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim liste As New ArrayList()
        Dim blnResult As Boolean = False
        Try

            Dim sLine As String = ""
            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                ' ReadLine returns Nothing at end of file, which ends the loop. A blank line still
                ' produces an item with one empty field.
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim arrText() As String = sLine.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arrText)
                        ListView1.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            blnResult = True

        Catch ex As Exception

        End Try
        Return blnResult
    End Function
    ''' <summary>
    ''' Same reading logic as Fill_TreeView, filling ListView2 and falling back to textfile2. Load
    ''' takes the subject from this list's sixth row.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim liste As New ArrayList()
        Dim blnResult As Boolean = False
        Try

            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim arrText() As String = sLine.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arrText)
                        ListView2.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            blnResult = True

        Catch ex As Exception

        End Try
        Return blnResult
    End Function
    ''' <summary>
    ''' Same reading logic, filling ListView3 and falling back to textfile3. Load takes the lesson
    ''' from the first row, fifth column.
    ''' </summary>
    Private Function Fill_TreeView3(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim liste As New ArrayList()
        Dim blnResult As Boolean = False
        Try

            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True


                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim arrText() As String = sLine.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arrText)
                        ListView3.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            blnResult = True

        Catch ex As Exception

        End Try
        Return blnResult
    End Function
    ''' <summary>
    ''' Same reading logic, filling ListView4 and falling back to textfile4. Row 0 supplies the
    ''' success observation, the points and the time allowance. Row 1 supplies the observation and
    ''' points used for a wrong answer or a timeout.
    ''' </summary>
    Private Function Fill_TreeView4(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim liste As New ArrayList()
        Dim blnResult As Boolean = False
        Try

            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True


                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim arrText() As String = sLine.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arrText)
                        ListView4.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            blnResult = True

        Catch ex As Exception

        End Try
        Return blnResult
    End Function
    ''' <summary>
    ''' Same reading logic, filling ListView5 and falling back to textfile5. Each row is one
    ''' question: column 0 is the text and column 1 is the expected answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim liste As New ArrayList()
        Dim blnResult As Boolean = False
        Try

            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True


                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim arrText() As String = sLine.Split(sSeperator)
                        Dim itm As ListViewItem
                        itm = New ListViewItem(arrText)
                        ListView5.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            blnResult = True

        Catch ex As Exception

        End Try
        Return blnResult
    End Function

    ''' <summary>
    ''' Grades the typed answer and stops the countdown. It appends a 15-column result row to
    ''' ListView1 and rewrites the whole history file, then resets the fields for the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        ' The expected answer and the typed answer are copied into the fields that feed the
        ' plain-text columns of the record.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text
        ' The comparison is an exact, case-sensitive string match, so extra spaces or different
        ' casing count as wrong. The two Ifs are complementary, so exactly one of them runs.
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
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Time used equals the allowance minus the remaining countdown, computed through VB's
            ' implicit string-to-number conversion. For example, an allowance of 60 with 45 left
            ' gives 15.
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
            NiveauFait.Enabled = True
            Reponse.Enabled = False
            ' A wrong answer takes its observation and points from row 1 of ListView4. The time
            ' still uses row 0's allowance.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
        ' Either branch appends the same record. The columns are: date, user, subject, lesson,
        ' level, question, encrypted typed answer, encrypted expected answer, plain typed answer,
        ' plain expected answer, observation, time, points, Reste and ResteOk.
        If (ListView1.Items.Count = 0) Then
            Dim itm As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)
            ' The text is encrypted with DES as UTF-8 bytes. The bytes of a fixed eight-character
            ' string serve as both Key and IV, with the provider's default CBC mode and PKCS7
            ' padding. Output length is rounded up to whole 8-byte blocks: a 5-byte answer gives 8
            ' bytes (12 Base64 characters), an 8-byte answer gives 16 bytes (24 characters), and
            ' an empty answer gives one padding block.
            Dim buffer() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim clef() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            des.Key = clef
            des.IV = clef
            Dim keymagique As System.Security.Cryptography.ICryptoTransform
            keymagique = des.CreateEncryptor()
            Dim kodedCodeen() As Byte = keymagique.TransformFinalBlock(buffer, 0, buffer.Length)
            ' The Base64 form is kept in the reponseCoder field, which keeps the last value after
            ' the handler ends.
            reponseCoder = System.Convert.ToBase64String(kodedCodeen)
            itm.SubItems.Add(reponseCoder)
            ' The expected answer goes through the same encryption, giving column 7 of the record.
            Dim buffer1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim clef1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider
            des1.Key = clef1
            des1.IV = clef1
            Dim keymagique1 As System.Security.Cryptography.ICryptoTransform
            keymagique1 = des1.CreateEncryptor()
            Dim kodedCodeen1() As Byte = keymagique1.TransformFinalBlock(buffer1, 0, buffer1.Length)
            reponseOkCoder = System.Convert.ToBase64String(kodedCodeen1)
            itm.SubItems.Add(reponseOkCoder)
            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            ' Reste and ResteOk are recorded exactly as they currently read.
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)
            itm = Nothing
        Else
            Dim itm As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)
            Dim buffer() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim clef() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            des.Key = clef
            des.IV = clef
            Dim keymagique As System.Security.Cryptography.ICryptoTransform
            keymagique = des.CreateEncryptor()
            Dim kodedCodeen() As Byte = keymagique.TransformFinalBlock(buffer, 0, buffer.Length)
            reponseCoder = System.Convert.ToBase64String(kodedCodeen)
            itm.SubItems.Add(reponseCoder)
            Dim buffer1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim clef1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider
            des1.Key = clef1
            des1.IV = clef1
            Dim keymagique1 As System.Security.Cryptography.ICryptoTransform
            keymagique1 = des1.CreateEncryptor()
            Dim kodedCodeen1() As Byte = keymagique1.TransformFinalBlock(buffer1, 0, buffer1.Length)
            reponseOkCoder = System.Convert.ToBase64String(kodedCodeen1)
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

        ' The date is refreshed so the next record carries the time the next question began.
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
        ' Overwrites textfile1 with every row of ListView1, pipe-joined, so loaded rows and new
        ' rows are all written back. Every row must have at least 15 columns, or SubItems(14)
        ' throws partway through the write.
        Dim objWriter3 As New System.IO.StreamWriter(textfile1)
        For Each item3 As ListViewItem In ListView1.Items
            objWriter3.WriteLine(item3.Text & "|" & item3.SubItems(1).Text & "|" & item3.SubItems(2).Text & "|" & item3.SubItems(3).Text & "|" & item3.SubItems(4).Text & "|" & item3.SubItems(5).Text & "|" & item3.SubItems(6).Text & "|" & item3.SubItems(7).Text & "|" & item3.SubItems(8).Text & "|" & item3.SubItems(9).Text & "|" & item3.SubItems(10).Text & "|" & item3.SubItems(11).Text & "|" & item3.SubItems(12).Text & "|" & item3.SubItems(13).Text & "|" & item3.SubItems(14).Text)
        Next
        objWriter3.Close()
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws the next question using the same random scheme as Load. It resets the countdown from
    ''' the allowance and returns the form to the answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' The countdown is restarted from the allowance. Timer1 only ticks through the message
        ' loop, so no tick can land between Start and this reset.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim k As Integer
        k = Int(20 * Rnd())
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * k
        i = ListView5.Items.Count
        ' Gives an index in 0..Count-1, as in Load.
        i = Int(i * Rnd())


        FQuestionCultureGeneraleN2 = ListView5.Items(i)


        OperationFait.Text = FQuestionCultureGeneraleN2.SubItems(0).Text


        Tampon1Ok.Text = FQuestionCultureGeneraleN2.SubItems(1).Text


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
        ' Reponse is normally already empty from the last grading, so no TextChanged fires and
        ' BtnReponse stays disabled until the user types.
        Reponse.Text = ""
        Reste.Text = ""


    End Sub

    ''' <summary>
    ''' Decrements the displayed countdown by one on each tick, relying on implicit numeric
    ''' conversion of Chrono.Text. At zero it grades the question as a timeout and stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' Only exactly zero triggers grading. Because the timer stops here, the countdown never
        ' goes negative.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The timeout path records whatever was typed and the expected answer, just like a
            ' manual submission.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True


            ' A timeout uses row 1 of ListView4, the same observation and points as a wrong
            ' answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Chrono is 0 here, so the recorded time equals the full allowance. For example, an
            ' allowance of 60 records 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Builds the same 15-column record as BtnReponse_Click, with both answers encrypted
            ' the same way.
            If (ListView1.Items.Count = 0) Then
                Dim itm As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                itm.SubItems.Add(NomUtilisateur.Text)
                itm.SubItems.Add(MatiereFait.Text)
                itm.SubItems.Add(LessonFait.Text)
                itm.SubItems.Add(NiveauFait.Text)
                itm.SubItems.Add(OperationFait.Text)
                Dim buffer() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clef() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
                des.Key = clef
                des.IV = clef
                Dim keymagique As System.Security.Cryptography.ICryptoTransform
                keymagique = des.CreateEncryptor()
                Dim kodedCodeen() As Byte = keymagique.TransformFinalBlock(buffer, 0, buffer.Length)
                reponseCoder = System.Convert.ToBase64String(kodedCodeen)
                itm.SubItems.Add(reponseCoder)
                Dim buffer1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clef1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider
                des1.Key = clef1
                des1.IV = clef1
                Dim keymagique1 As System.Security.Cryptography.ICryptoTransform
                keymagique1 = des1.CreateEncryptor()
                Dim kodedCodeen1() As Byte = keymagique1.TransformFinalBlock(buffer1, 0, buffer1.Length)
                reponseOkCoder = System.Convert.ToBase64String(kodedCodeen1)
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
                Dim itm As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                itm.SubItems.Add(NomUtilisateur.Text)
                itm.SubItems.Add(MatiereFait.Text)
                itm.SubItems.Add(LessonFait.Text)
                itm.SubItems.Add(NiveauFait.Text)
                itm.SubItems.Add(OperationFait.Text)
                Dim buffer() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clef() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
                des.Key = clef
                des.IV = clef
                Dim keymagique As System.Security.Cryptography.ICryptoTransform
                keymagique = des.CreateEncryptor()
                Dim kodedCodeen() As Byte = keymagique.TransformFinalBlock(buffer, 0, buffer.Length)
                reponseCoder = System.Convert.ToBase64String(kodedCodeen)
                itm.SubItems.Add(reponseCoder)
                Dim buffer1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clef1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider
                des1.Key = clef1
                des1.IV = clef1
                Dim keymagique1 As System.Security.Cryptography.ICryptoTransform
                keymagique1 = des1.CreateEncryptor()
                Dim kodedCodeen1() As Byte = keymagique1.TransformFinalBlock(buffer1, 0, buffer1.Length)
                reponseOkCoder = System.Convert.ToBase64String(kodedCodeen1)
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
            ' Rewrites the whole history file from ListView1, under the same 15-column requirement
            ' as the submit path.
            Dim objWriter3 As New System.IO.StreamWriter(textfile1)
            For Each item3 As ListViewItem In ListView1.Items
                objWriter3.WriteLine(item3.Text & "|" & item3.SubItems(1).Text & "|" & item3.SubItems(2).Text & "|" & item3.SubItems(3).Text & "|" & item3.SubItems(4).Text & "|" & item3.SubItems(5).Text & "|" & item3.SubItems(6).Text & "|" & item3.SubItems(7).Text & "|" & item3.SubItems(8).Text & "|" & item3.SubItems(9).Text & "|" & item3.SubItems(10).Text & "|" & item3.SubItems(11).Text & "|" & item3.SubItems(12).Text & "|" & item3.SubItems(13).Text & "|" & item3.SubItems(14).Text)
            Next
            objWriter3.Close()
            ' Clearing Reponse above re-enabled BtnReponse, so it is disabled again. BtnOperation
            ' is enabled so the user can draw the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the answer box, including programmatic clearing, enables the submit button.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
