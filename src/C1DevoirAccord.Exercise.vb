Imports System.Data
Imports System.Data.SqlClient
Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports WindowsApplication1.C1Devoir

Partial Public Class C1DevoirAccord
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads five pipe-separated files: ListView1 is the answer history, ListView2 the subjects,
    ''' ListView3 the lessons, ListView4 the result options and ListView5 the questions. It then
    ''' fills the header fields and draws the first question. If the subject or question file fails
    ''' to load, the Close is queued with BeginInvoke so that it runs after Load has returned.
    ''' </summary>
    Private Sub C1DevoirAccord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The result is ignored and this loader shows no message. A missing history file therefore
        ' leaves ListView1 empty, and the first graded answer starts a new history.
        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") Then
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If

        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")


        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|") Then
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If

        NiveauFait.Items.Add("Les accords")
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
        ' The current date and time are stored as text in the current culture's format and become
        ' column 0 of the next history row.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Fixed positions: the subject file needs at least 2 rows, and the lesson file needs at
        ' least 12 rows with a second field.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(11).SubItems(1).Text
        ' This value is replaced a few lines below by a randomly drawn row before anything reads
        ' it.
        QuestionAccord = ListView5.Items(i)
        Timer1.Start()
        ' Column 2 of the first result-option row is the time limit in ticks. Temps is later
        ' computed as this limit minus what remains on Chrono.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text




        Dim m1 As Integer
        Randomize()

        ' m1 falls in 0..19 and Nombre2 in 1..100. For example, Rnd = 0.37 gives m1 = 7, Rnd =
        ' 0.415 gives Nombre2 = 42, and Nombre1 becomes 7 × 42 = 294.
        m1 = Int(20 * (Rnd() + 0))




        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


        Nombre1.Text = Nombre2.Text * m1

        i = ListView5.Items.Count

        ' Draws a row index in 0..count-1, so the question file needs at least one row. For
        ' example, 25 rows and Rnd = 0.9 give index 22.
        i = Int(i * (Rnd() + 0))
        QuestionAccord = ListView5.Items(i)
        ' Fields 0, 1, 2 and 4 are joined without separators to form the prompt. Field 3 is the
        ' expected answer and is kept aside in Tampon1Ok. Fields 1 and 4 later frame the answer
        ' when the completed sentence is built.
        OperationFait.Text = QuestionAccord.SubItems(0).Text & QuestionAccord.SubItems(1).Text & QuestionAccord.SubItems(2).Text & QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text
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
    ''' Loads the history file into ListView1 with one row per line, split on "|". Unlike the other
    ''' four loaders it shows no message on error: it only returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim alsData As New ArrayList
        Dim bReturn As Boolean = False
        Try
            Dim values As String()
            Dim lstItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim s_line As String = ""
            ' The fallback path is textfile1, the same file that the answer handlers later
            ' rewrite.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' A missing file makes this constructor throw, so the function returns False before
            ' the Exists test is reached.
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do
                    s_line = sr.ReadLine
                    If Not s_line Is Nothing Then
                        values = s_line.Split(sSeperator)
                        lstItem = New ListViewItem(values)
                        ListView1.Items.Add(lstItem)
                    End If
                Loop Until s_line Is Nothing

                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same reading loop, for the subject list in ListView2. On error it shows the exception
    ''' message and returns False, and Load then closes the form.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim alsData As New ArrayList
        Dim bReturn As Boolean = False
        Try
            Dim values As String()
            Dim lstItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim s_line As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do
                    s_line = sr.ReadLine
                    If Not s_line Is Nothing Then
                        values = s_line.Split(sSeperator)
                        lstItem = New ListViewItem(values)
                        ListView2.Items.Add(lstItem)
                    End If
                Loop Until s_line Is Nothing

                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same reading loop, for the lesson list in ListView3. Load reads the lesson name from row 11,
    ''' column 1.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim alsData As New ArrayList
        Dim bReturn As Boolean = False
        Try
            Dim values As String()
            Dim lstItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim s_line As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True


                Do
                    s_line = sr.ReadLine
                    If Not s_line Is Nothing Then
                        values = s_line.Split(sSeperator)
                        lstItem = New ListViewItem(values)
                        ListView3.Items.Add(lstItem)
                    End If
                Loop Until s_line Is Nothing

                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same reading loop, for the result options in ListView4. Row 0 describes a success and row 1
    ''' a failure, with the observation in column 0 and the points in column 1. Row 0, column 2 also
    ''' holds the time limit.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim alsData As New ArrayList
        Dim bReturn As Boolean = False
        Try
            Dim values As String()
            Dim lstItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim s_line As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True


                Do
                    s_line = sr.ReadLine
                    If Not s_line Is Nothing Then
                        values = s_line.Split(sSeperator)
                        lstItem = New ListViewItem(values)
                        ListView4.Items.Add(lstItem)
                    End If
                Loop Until s_line Is Nothing

                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same reading loop, for the questions in ListView5. The Load result decides whether the form
    ''' stays open, because every draw indexes this list.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim alsData As New ArrayList
        Dim bReturn As Boolean = False
        Try
            Dim values As String()
            Dim lstItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim s_line As String = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True


                Do
                    s_line = sr.ReadLine
                    If Not s_line Is Nothing Then
                        values = s_line.Split(sSeperator)
                        lstItem = New ListViewItem(values)
                        ListView5.Items.Add(lstItem)
                    End If
                Loop Until s_line Is Nothing

                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bReturn
    End Function


    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok and appends one 15-column row to ListView1. It
    ''' then clears the inputs and rewrites the whole history file, so every graded answer is saved
    ''' immediately.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' Builds the user's sentence and the correct one around the gap. For example, field 1 "Les
        ' fleurs ", answer "sont" and field 4 " belles" give "Les fleurs sont belles".
        EnonceFait.Text = QuestionAccord.SubItems(1).Text & Reponse.Text & QuestionAccord.SubItems(4).Text
        ReponseEnonce.Text = QuestionAccord.SubItems(1).Text & ReponseOk.Text & QuestionAccord.SubItems(4).Text

        ' The comparison is exact and case-sensitive, so "Sont" or "sont " counts as wrong.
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

            ' Row 0 of the result options gives the success observation and points.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed ticks: a limit of 60 with 45 left on Chrono gives 15. The string fields are
            ' converted to numbers implicitly.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' This is the exact negation of the test above, so exactly one of the two blocks runs.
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

            ' Row 1 gives the failure observation and points. The time limit is still read from
            ' row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' Both branches build the same row: date, user, subject, lesson, level, prompt, encrypted
        ' answer, encrypted expected answer, user sentence, correct sentence, observation, time,
        ' points, Reste, ResteOk. These are indices 0 to 14, and the save loop below relies on
        ' that order.
        If ListView1.Items.Count = 0 Then
            Dim sLvItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            sLvItem.SubItems.Add(NomUtilisateur.Text)
            sLvItem.SubItems.Add(MatiereFait.Text)
            sLvItem.SubItems.Add(LessonFait.Text)
            sLvItem.SubItems.Add(NiveauFait.Text)
            sLvItem.SubItems.Add(OperationFait.Text)
            ' Encrypts the typed answer with DES, using the 8 UTF-8 bytes of the key string as
            ' both key and IV, with the default CBC mode and PKCS7 padding. Padding rounds up to
            ' the next multiple of 8 bytes: "sont" (4 bytes) becomes 8 bytes, or 12 Base64
            ' characters.
            Dim uniceode1 As UTF8Encoding = New UTF8Encoding
            Dim Reponse1 As [Byte]() = uniceode1.GetBytes(Reponse.Text)
            Dim Cle1() As Byte
            Dim key1 As String = "abcde123"
            Cle1 = System.Text.Encoding.UTF8.GetBytes(key1)
            Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider()
            des1.Key = Cle1
            des1.IV = Cle1
            Dim ct As ICryptoTransform
            ct = des1.CreateEncryptor()
            Dim CipherReponse As Byte() = ct.TransformFinalBlock(Reponse1, 0, Reponse1.Length)
            ' Base64 never contains "|", so the ciphertext cannot split a line of the history file
            ' into extra fields.
            reponseCoder = Convert.ToBase64String(CipherReponse)
            sLvItem.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted with the same key and IV, so identical texts give
            ' identical Base64 in both columns.
            Dim uniceode As UTF8Encoding = New UTF8Encoding
            Dim ReponseOk1 As [Byte]() = uniceode.GetBytes(ReponseOk.Text)
            Dim Cle() As Byte
            Dim keyOk As String = "abcde123"
            Cle = System.Text.Encoding.UTF8.GetBytes(keyOk)
            Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider()
            desOk.Key = Cle
            desOk.IV = Cle
            Dim ctOk As ICryptoTransform
            ctOk = desOk.CreateEncryptor()
            Dim CipherReponseOk As Byte() = ctOk.TransformFinalBlock(ReponseOk1, 0, ReponseOk1.Length)
            reponseOkCoder = Convert.ToBase64String(CipherReponseOk)
            sLvItem.SubItems.Add(reponseOkCoder)

            sLvItem.SubItems.Add(EnonceFait.Text)
            sLvItem.SubItems.Add(ReponseEnonce.Text)
            sLvItem.SubItems.Add(Observation.Text)
            sLvItem.SubItems.Add(Temps.Text)
            sLvItem.SubItems.Add(Point.Text)
            sLvItem.SubItems.Add(Reste.Text)
            sLvItem.SubItems.Add(ResteOk.Text)
            ' This only drops the local reference; the item stays in ListView1.
            sLvItem = Nothing
        Else
            ' This branch builds the same 15-column row in the same order as the branch above.
            Dim aLvItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            aLvItem.SubItems.Add(NomUtilisateur.Text)
            aLvItem.SubItems.Add(MatiereFait.Text)
            aLvItem.SubItems.Add(LessonFait.Text)
            aLvItem.SubItems.Add(NiveauFait.Text)
            aLvItem.SubItems.Add(OperationFait.Text)

            Dim uniceode1 As UTF8Encoding = New UTF8Encoding
            Dim Reponse1 As [Byte]() = uniceode1.GetBytes(Reponse.Text)

            Dim Cle1() As Byte
            Dim key1 As String = "abcde123"
            Cle1 = System.Text.Encoding.UTF8.GetBytes(key1)

            Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider()
            des1.Key = Cle1
            des1.IV = Cle1
            Dim ct As ICryptoTransform
            ct = des1.CreateEncryptor()

            Dim CipherReponse As Byte() = ct.TransformFinalBlock(Reponse1, 0, Reponse1.Length)
            reponseCoder = Convert.ToBase64String(CipherReponse)

            aLvItem.SubItems.Add(reponseCoder)

            Dim uniceode As UTF8Encoding = New UTF8Encoding
            Dim ReponseOk1 As [Byte]() = uniceode.GetBytes(ReponseOk.Text)
            Dim Cle() As Byte
            Dim keyOk As String = "abcde123"
            Cle = System.Text.Encoding.UTF8.GetBytes(keyOk)
            Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider()
            desOk.Key = Cle
            desOk.IV = Cle
            Dim ctOk As ICryptoTransform
            ctOk = desOk.CreateEncryptor()
            Dim CipherReponseOk As Byte() = ctOk.TransformFinalBlock(ReponseOk1, 0, ReponseOk1.Length)
            reponseOkCoder = Convert.ToBase64String(CipherReponseOk)
            aLvItem.SubItems.Add(reponseOkCoder)

            aLvItem.SubItems.Add(EnonceFait.Text)
            aLvItem.SubItems.Add(ReponseEnonce.Text)
            aLvItem.SubItems.Add(Observation.Text)
            aLvItem.SubItems.Add(Temps.Text)
            aLvItem.SubItems.Add(Point.Text)
            aLvItem.SubItems.Add(Reste.Text)
            aLvItem.SubItems.Add(ResteOk.Text)
            aLvItem = Nothing
        End If

        ' Refreshes the date and user for the next record.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' Clearing Reponse raises TextChanged, which re-enables BtnReponse. The button is
        ' therefore disabled only at the end of this handler, after the clearing.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""

        Nombre1.Text = ""
        Nombre2.Text = ""
        ' The StreamWriter overwrites the file, and every row in ListView1, old and new, is
        ' written back. A row loaded from the file with fewer than 15 fields makes the indexing
        ' below throw.
        Dim f As StreamWriter = New StreamWriter(textfile1)
        For Each lvItemSave As ListViewItem In ListView1.Items
            ' Field 8 holds the user's typed sentence, so any "|" in it becomes a space to keep 15
            ' fields per line when the file is read back.
            f.WriteLine(lvItemSave.Text & "|" & lvItemSave.SubItems(1).Text & "|" & lvItemSave.SubItems(2).Text & "|" & lvItemSave.SubItems(3).Text & "|" & lvItemSave.SubItems(4).Text & "|" & lvItemSave.SubItems(5).Text & "|" & lvItemSave.SubItems(6).Text & "|" & lvItemSave.SubItems(7).Text & "|" & lvItemSave.SubItems(8).Text.Replace("|", " ") & "|" & lvItemSave.SubItems(9).Text & "|" & lvItemSave.SubItems(10).Text & "|" & lvItemSave.SubItems(11).Text & "|" & lvItemSave.SubItems(12).Text & "|" & lvItemSave.SubItems(13).Text & "|" & lvItemSave.SubItems(14).Text)
        Next
        f.Close()
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts the next question once grading has enabled this button: it resets the countdown,
    ''' draws a new random row and re-enables typing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Tick runs on the UI thread, so no tick can happen before Chrono is reset a line later.
        Timer1.Start()

        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim m1 As Integer
        Randomize()

        m1 = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


        Nombre1.Text = Nombre2.Text * m1

        i = ListView5.Items.Count

        ' Same draw as in Load: for example, 10 rows and Rnd = 0.05 give index 0.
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
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' "60" becomes 59 through implicit conversion and is stored back as text.
        Chrono.Text -= 1
        ' Numeric comparison: the time-out branch runs once, when the count reaches 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            ' Reponse holds whatever was typed so far, possibly nothing, and it is recorded as a
            ' failure.
            EnonceFait.Text = QuestionAccord.SubItems(1).Text & Reponse.Text & QuestionAccord.SubItems(4).Text
            ReponseEnonce.Text = QuestionAccord.SubItems(1).Text & ReponseOk.Text & QuestionAccord.SubItems(4).Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full time limit.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Builds the same 15-column row as BtnReponse_Click, using the failure outcome.
            If ListView1.Items.Count = 0 Then
                Dim sLvItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                sLvItem.SubItems.Add(NomUtilisateur.Text)
                sLvItem.SubItems.Add(MatiereFait.Text)
                sLvItem.SubItems.Add(LessonFait.Text)
                sLvItem.SubItems.Add(NiveauFait.Text)
                sLvItem.SubItems.Add(OperationFait.Text)
                Dim uniceode1 As UTF8Encoding = New UTF8Encoding

                Dim Reponse1 As [Byte]() = uniceode1.GetBytes(Reponse.Text)
                Dim Cle1() As Byte
                Dim key1 As String = "abcde123"
                Cle1 = System.Text.Encoding.UTF8.GetBytes(key1)

                Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des1.Key = Cle1
                des1.IV = Cle1
                Dim ct As ICryptoTransform
                ct = des1.CreateEncryptor()

                Dim CipherReponse As Byte() = ct.TransformFinalBlock(Reponse1, 0, Reponse1.Length)
                reponseCoder = Convert.ToBase64String(CipherReponse)
                sLvItem.SubItems.Add(reponseCoder)

                Dim uniceode As UTF8Encoding = New UTF8Encoding
                Dim ReponseOk1 As [Byte]() = uniceode.GetBytes(ReponseOk.Text)
                Dim Cle() As Byte
                Dim keyOk As String = "abcde123"
                Cle = System.Text.Encoding.UTF8.GetBytes(keyOk)
                Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider()
                desOk.Key = Cle
                desOk.IV = Cle
                Dim ctOk As ICryptoTransform
                ctOk = desOk.CreateEncryptor()
                Dim CipherReponseOk As Byte() = ctOk.TransformFinalBlock(ReponseOk1, 0, ReponseOk1.Length)
                reponseOkCoder = Convert.ToBase64String(CipherReponseOk)
                sLvItem.SubItems.Add(reponseOkCoder)

                sLvItem.SubItems.Add(EnonceFait.Text)
                sLvItem.SubItems.Add(ReponseEnonce.Text)
                sLvItem.SubItems.Add(Observation.Text)
                sLvItem.SubItems.Add(Temps.Text)
                sLvItem.SubItems.Add(Point.Text)
                sLvItem.SubItems.Add(Reste.Text)
                sLvItem.SubItems.Add(ResteOk.Text)
                sLvItem = Nothing
            Else
                Dim aLvItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                aLvItem.SubItems.Add(NomUtilisateur.Text)
                aLvItem.SubItems.Add(MatiereFait.Text)
                aLvItem.SubItems.Add(LessonFait.Text)
                aLvItem.SubItems.Add(NiveauFait.Text)
                aLvItem.SubItems.Add(OperationFait.Text)
                Dim uniceode1 As UTF8Encoding = New UTF8Encoding

                Dim Reponse1 As [Byte]() = uniceode1.GetBytes(Reponse.Text)
                Dim Cle1() As Byte
                Dim key1 As String = "abcde123"
                Cle1 = System.Text.Encoding.UTF8.GetBytes(key1)

                Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des1.Key = Cle1
                des1.IV = Cle1
                Dim ct As ICryptoTransform
                ct = des1.CreateEncryptor()

                Dim CipherReponse As Byte() = ct.TransformFinalBlock(Reponse1, 0, Reponse1.Length)
                reponseCoder = Convert.ToBase64String(CipherReponse)

                aLvItem.SubItems.Add(reponseCoder)

                Dim uniceode As UTF8Encoding = New UTF8Encoding
                Dim ReponseOk1 As [Byte]() = uniceode.GetBytes(ReponseOk.Text)
                Dim Cle() As Byte
                Dim keyOk As String = "abcde123"
                Cle = System.Text.Encoding.UTF8.GetBytes(keyOk)
                Dim desOk As New System.Security.Cryptography.DESCryptoServiceProvider()
                desOk.Key = Cle
                desOk.IV = Cle
                Dim ctOk As ICryptoTransform
                ctOk = desOk.CreateEncryptor()
                Dim CipherReponseOk As Byte() = ctOk.TransformFinalBlock(ReponseOk1, 0, ReponseOk1.Length)
                reponseOkCoder = Convert.ToBase64String(CipherReponseOk)
                aLvItem.SubItems.Add(reponseOkCoder)

                aLvItem.SubItems.Add(EnonceFait.Text)
                aLvItem.SubItems.Add(ReponseEnonce.Text)
                aLvItem.SubItems.Add(Observation.Text)
                aLvItem.SubItems.Add(Temps.Text)
                aLvItem.SubItems.Add(Point.Text)
                aLvItem.SubItems.Add(Reste.Text)
                aLvItem.SubItems.Add(ResteOk.Text)
                aLvItem = Nothing
            End If

            DateDuJour.Text = DateTime.Now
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
            ' Rewrites the whole history file, exactly as after a manual answer.
            Dim f As StreamWriter = New StreamWriter(textfile1)
            For Each lvItemSave As ListViewItem In ListView1.Items
                f.WriteLine(lvItemSave.Text & "|" & lvItemSave.SubItems(1).Text & "|" & lvItemSave.SubItems(2).Text & "|" & lvItemSave.SubItems(3).Text & "|" & lvItemSave.SubItems(4).Text & "|" & lvItemSave.SubItems(5).Text & "|" & lvItemSave.SubItems(6).Text & "|" & lvItemSave.SubItems(7).Text & "|" & lvItemSave.SubItems(8).Text.Replace("|", " ") & "|" & lvItemSave.SubItems(9).Text & "|" & lvItemSave.SubItems(10).Text & "|" & lvItemSave.SubItems(11).Text & "|" & lvItemSave.SubItems(12).Text & "|" & lvItemSave.SubItems(13).Text & "|" & lvItemSave.SubItems(14).Text)
            Next
            f.Close()
            ' The button is disabled after Reponse has been cleared, for the same TextChanged
            ' reason as in BtnReponse_Click. The next question is then offered through
            ' BtnOperation.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to the text, including clearing it from code, enables the grading button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
