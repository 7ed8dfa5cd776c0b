Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryEnglishDevoirAntonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It loads the five pipe-delimited files into ListView1 to
    ''' ListView5, copies header values from fixed rows, and then draws the first question and
    ''' starts the countdown. Any list that comes back empty or short makes the indexed reads below
    ''' throw.
    ''' </summary>
    Private Sub PrimaryEnglishDevoirAntonym_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill call works on its own, and a file that fails to load just leaves its list
        ' empty. ListView1 holds the history rows that the answer handlers append to and later
        ' write to textfile1.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirAntonym.txt", "|")


        ' NiveauFait has only this one entry, and it is selected straight away. Its text becomes
        ' column 4 of every history row.
        NiveauFait.Items.Add("Antonyms")

        NiveauFait.Text = NiveauFait.Items(0)


        ' This first block of visibility flags is set again further down, once a question has been
        ' drawn. The user only sees the later state.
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


        ' This timestamp is used for the first history row. After each answer is recorded it is
        ' refreshed, so the next row gets its own time.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These reads need ListView2 to have at least three rows and ListView3 to have at least
        ' two rows with three columns. Otherwise an ArgumentOutOfRangeException stops the load.
        MatiereFait.Text = ListView2.Items.Item(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(1).SubItems(2).Text


        EnglishQuestionDevoirAntonym = ListView5.Items.Item(i)
        ' The countdown starts from column 2 of ListView4 row 0. That value must be numeric,
        ' because Timer1_Tick subtracts from Chrono.Text and the answer handlers subtract
        ' Chrono.Text from it.
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        ' Randomize seeds Rnd from the system timer, so each run draws a different sequence.
        Randomize()

        Dim ValeurA As Integer

        ' Rnd returns a value in [0, 1), so ValeurA falls between 0 and 19. For example, Rnd 0.37
        ' gives Int(7.4) = 7; with Nombre2 = 43 that makes Nombre1 = 301.
        ValeurA = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * ValeurA


        i = ListView5.Items.Count

        ' Because Rnd is below 1, this gives an index from 0 to Count-1. For example, 12 rows and
        ' Rnd 0.83 give Int(9.96) = 9. An empty ListView5 makes Item(0) throw.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirAntonym = ListView5.Items.Item(i)

        ' The question text shown is column 0 followed by column 1. Tampon1Ok keeps column 3 as
        ' the expected answer, so each question row needs at least four columns.
        OperationFait.Text = EnglishQuestionDevoirAntonym.SubItems(0).Text + EnglishQuestionDevoirAntonym.SubItems(1).Text
        Tampon1Ok.Text = EnglishQuestionDevoirAntonym.SubItems(3).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Typing is enabled here, but BtnReponse stays disabled until Reponse_TextChanged sees the
        ' first change.
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ' Reponse is already empty when the form opens, so this assignment raises no TextChanged
        ' and the submit button stays off.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Reads a file line by line into ListView1. Each line is split on '|', the first piece becomes
    ''' the item text and the rest become subitems; "a|b|c" gives text "a" with subitems "b" and
    ''' "c". The function returns True when no exception occurred.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrContent As String()
        Dim arrList As New ArrayList()
        Dim isError As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to textfile1. The default parameter is never used here,
                ' because Load always passes a full path.
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so '|' is always used whatever the caller
            ' passes.
            sSeperator = "|"
            ' The constructor opens the file straight away. A missing or unreadable file throws
            ' here, the Catch swallows the exception, and the function returns False with the list
            ' untouched.
            Dim reader As New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = System.Windows.Forms.View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' An empty line still adds a row, because splitting "" yields one empty
                    ' string. The loop ends only when ReadLine returns Nothing at end of file.
                    line = reader.ReadLine()
                    If (Not line Is Nothing) Then
                        arrContent = line.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(arrContent)
                        ListView1.Items.Add(item)
                    End If
                Loop While Not line Is Nothing
                reader.Close()
            End If
            ' Despite its name, isError set to True marks success; it is only reached when nothing
            ' above threw.
            isError = True
        Catch ex As Exception
        End Try
        Return isError
    End Function


    ''' <summary>
    ''' Works the same way for ListView2, with textfile2 as the empty-path fallback. Load reads
    ''' column 0 of row index 2 from this list as the subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrContent As String()
        Dim arrList As New ArrayList()
        Dim isError As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = System.Windows.Forms.View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = reader.ReadLine()
                    If (Not line Is Nothing) Then
                        arrContent = line.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(arrContent)
                        ListView2.Items.Add(item)
                    End If
                Loop While Not line Is Nothing
                reader.Close()
            End If
            isError = True
        Catch ex As Exception
        End Try
        Return isError
    End Function


    ''' <summary>
    ''' Works the same way for ListView3, with textfile3 as the fallback. Load takes column 2 of row
    ''' index 1 as the lesson name.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrContent As String()
        Dim arrList As New ArrayList()
        Dim isError As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView3.View = System.Windows.Forms.View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    line = reader.ReadLine()
                    If (Not line Is Nothing) Then
                        arrContent = line.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(arrContent)
                        ListView3.Items.Add(item)
                    End If
                Loop While Not line Is Nothing
                reader.Close()
            End If
            isError = True
        Catch ex As Exception
        End Try
        Return isError
    End Function


    ''' <summary>
    ''' Works the same way for ListView4. Row 0 supplies the observation, points and time limit for
    ''' a correct answer, and row 1 supplies the observation and points for a wrong answer or a
    ''' timeout.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrContent As String()
        Dim arrList As New ArrayList()
        Dim isError As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = System.Windows.Forms.View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    line = reader.ReadLine()
                    If (Not line Is Nothing) Then
                        arrContent = line.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(arrContent)
                        ListView4.Items.Add(item)
                    End If
                Loop While Not line Is Nothing
                reader.Close()
            End If
            isError = True
        Catch ex As Exception
        End Try
        Return isError
    End Function

    ''' <summary>
    ''' Works the same way for ListView5, the question bank. Each row's columns 0 to 3 are read by
    ''' the question-drawing code and the answer handlers.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrContent As String()
        Dim arrList As New ArrayList()
        Dim isError As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim reader As New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = System.Windows.Forms.View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    line = reader.ReadLine()
                    If (Not line Is Nothing) Then
                        arrContent = line.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(arrContent)
                        ListView5.Items.Add(item)
                    End If
                Loop While Not line Is Nothing
                reader.Close()
            End If
            isError = True
        Catch ex As Exception
        End Try
        Return isError
    End Function


    ''' <summary>
    ''' Scores the typed answer, builds a 15-column history row with both answers encrypted, appends
    ''' it to ListView1, and rewrites the whole history to textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' EnonceFait joins question columns 1 and 2 with what the user typed. ReponseEnonce builds
        ' the same sentence with the expected answer instead.
        EnonceFait.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + ReponseOk.Text

        ' The typed text is compared as-is, without trimming. The second If tests the opposite
        ' condition, so exactly one of the two blocks runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer freezes Chrono at the remaining count, which the Temps
            ' calculation below relies on.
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

            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            ' Elapsed count is the limit minus what remains. For example, a limit of "30" with
            ' Chrono at "12" gives 18. Both strings are converted to numbers implicitly, and a
            ' non-numeric value would throw InvalidCastException.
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

            ' A wrong answer takes its observation and points from ListView4 row 1, but its
            ' elapsed time is still measured against row 0's limit.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches append a row with the same 15 columns. The order is date, user, subject,
        ' lesson, level, question, typed answer encrypted, expected answer encrypted, the two
        ' sentences, observation, elapsed time, points, Reste and ResteOk. The write loop below
        ' depends on this order.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                'Chiffrement de la Variable
                Dim ReponseFait() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

                'création du clé
                Dim ReponseKey() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                'chiffrement des données en clair
                Dim repDes As New DESCryptoServiceProvider
                ' DES needs an 8-byte key and an 8-byte IV, and the same byte array is used for
                ' both. A key string of another byte length would make these assignments throw.
                repDes.Key = ReponseKey : repDes.IV = ReponseKey
                Dim repTransCoder As ICryptoTransform = repDes.CreateEncryptor
                ' TransformFinalBlock applies the provider's default padding, so even an empty
                ' answer produces one full 8-byte block.
                Dim reponseCode() As Byte = repTransCoder.TransformFinalBlock(ReponseFait, 0, ReponseFait.Length)
                ' Base64 output never contains '|', so the encrypted column does not split the
                ' line when Fill_TreeView reads the file back.
                reponseCoder = Convert.ToBase64String(reponseCode)

                .SubItems.Add(reponseCoder)

                'Chiffrement de la Variable
                Dim ReponseOkFait() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

                'création du clé
                Dim ReponseOkKey() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                'chiffrement des données en clair
                Dim repOkDes As New DESCryptoServiceProvider
                repOkDes.Key = ReponseOkKey : repOkDes.IV = ReponseOkKey
                Dim repOkTransCoder As ICryptoTransform = repOkDes.CreateEncryptor
                Dim reponseOkCode() As Byte = repOkTransCoder.TransformFinalBlock(ReponseOkFait, 0, ReponseOkFait.Length)
                ' The expected answer goes through the same encryption and becomes column 7, right
                ' after the typed answer in column 6.
                reponseOkCoder = Convert.ToBase64String(reponseOkCode)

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

            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                Dim ReponseFait2() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

                'création du clé
                Dim ReponseKey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                'chiffrement des données en clair
                Dim repDes2 As New DESCryptoServiceProvider
                repDes2.Key = ReponseKey2 : repDes2.IV = ReponseKey2
                Dim repTransCoder2 As ICryptoTransform = repDes2.CreateEncryptor
                Dim reponseCode2() As Byte = repTransCoder2.TransformFinalBlock(ReponseFait2, 0, ReponseFait2.Length)
                reponseCoder = Convert.ToBase64String(reponseCode2)

                .SubItems.Add(reponseCoder)




                Dim ReponseOkFait2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

                'création du clé
                Dim ReponseOkKey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                'chiffrement des données en clair
                Dim repOkDes2 As New DESCryptoServiceProvider
                repOkDes2.Key = ReponseOkKey2 : repOkDes2.IV = ReponseOkKey2
                Dim repOkTransCoder2 As ICryptoTransform = repOkDes2.CreateEncryptor
                Dim reponseOkCode2() As Byte = repOkTransCoder2.TransformFinalBlock(ReponseOkFait2, 0, ReponseOkFait2.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCode2)

                .SubItems.Add(reponseOkCoder)


                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With

        End If


        ' The date and user are refreshed so the next appended row carries the time it was
        ' recorded.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text


        OperationFait.Text = ""
        ' Clearing a non-empty Reponse raises TextChanged, which re-enables BtnReponse. That is
        ' why the disable at the end of this method must come after these assignments.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""

        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""


        ' StreamWriter opened on a path replaces the file's contents. Every row in ListView1,
        ' including those loaded at start-up, is written out again each time.
        Dim objWritter As New StreamWriter(textfile1)

        For Each sub_Item As ListViewItem In ListView1.Items
            ' Writes subitems 0 to 14 joined by '|', matching the split in Fill_TreeView. Any row,
            ' including one loaded from file, with fewer than 15 columns makes SubItems throw
            ' here.
            objWritter.WriteLine(sub_Item.Text + "|" + sub_Item.SubItems(1).Text + "|" + sub_Item.SubItems(2).Text + "|" + sub_Item.SubItems(3).Text + "|" + sub_Item.SubItems(4).Text + "|" + sub_Item.SubItems(5).Text + "|" + sub_Item.SubItems(6).Text + "|" + sub_Item.SubItems(7).Text + "|" + sub_Item.SubItems(8).Text + "|" + sub_Item.SubItems(9).Text + "|" + sub_Item.SubItems(10).Text + "|" + sub_Item.SubItems(11).Text + "|" + sub_Item.SubItems(12).Text + "|" + sub_Item.SubItems(13).Text + "|" + sub_Item.SubItems(14).Text)

        Next
        ' Close flushes the buffered lines to disk and releases the file for the next rewrite.
        objWritter.Close()



        ' Disabling comes last, so the TextChanged raised by clearing Reponse cannot leave the
        ' button enabled.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new random question and restarts the countdown, repeating the drawing steps Load
    ''' performs. BtnOperation is only enabled after an answer or a timeout has been recorded.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' The countdown is reset to the full limit from ListView4 row 0 before the timer starts
        ' ticking again.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        Randomize()
        Dim ValeurA As Integer

        ValeurA = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * ValeurA


        i = ListView5.Items.Count

        ' Works the same as the draw in Load: the index ranges from 0 to Count-1, and an empty
        ' bank throws.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirAntonym = ListView5.Items.Item(i)


        OperationFait.Text = EnglishQuestionDevoirAntonym.SubItems(0).Text + EnglishQuestionDevoirAntonym.SubItems(1).Text

        Tampon1Ok.Text = EnglishQuestionDevoirAntonym.SubItems(3).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but hidden just below, and its text is cleared so the next history row
        ' starts empty in column 13.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        Chrono.Visible = True

        ReponseOk.Text = ""
        ' After a recorded answer Reponse is already empty, so no TextChanged fires and BtnReponse
        ' stays off until the user types.
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts Chrono down once per tick. When it reaches zero, the question is recorded as failed,
    ''' using the same row layout and file rewrite as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text; "30" becomes
        ' "29".
        Chrono.Text -= 1

        ' The comparison is numeric, and only an exact 0 triggers it. The timer is stopped first,
        ' so this block runs once per question.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' The expected answer is revealed, and whatever had been typed so far is recorded as
            ' the user's answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' A timeout is scored with ListView4 row 1, like a wrong answer, but shows TempsFini
            ' instead of TexteRater.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' With Chrono at 0, the elapsed value equals the full limit; for example, 30 - 0 = 30.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Appends the same 15-column row as BtnReponse_Click, so the write loop below finds
            ' columns 0 to 14.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)


                    'Chiffrement de la Variable
                    Dim ReponseFait() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

                    'création du clé
                    Dim ReponseKey() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                    'chiffrement des données en clair
                    Dim repDes As New DESCryptoServiceProvider
                    repDes.Key = ReponseKey : repDes.IV = ReponseKey
                    Dim repTransCoder As ICryptoTransform = repDes.CreateEncryptor
                    Dim reponseCode() As Byte = repTransCoder.TransformFinalBlock(ReponseFait, 0, ReponseFait.Length)
                    reponseCoder = Convert.ToBase64String(reponseCode)

                    .SubItems.Add(reponseCoder)

                    'Chiffrement de la Variable
                    Dim ReponseOkFait() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

                    'création du clé
                    Dim ReponseOkKey() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                    'chiffrement des données en clair
                    Dim repOkDes As New DESCryptoServiceProvider
                    repOkDes.Key = ReponseOkKey : repOkDes.IV = ReponseOkKey
                    Dim repOkTransCoder As ICryptoTransform = repOkDes.CreateEncryptor
                    Dim reponseOkCode() As Byte = repOkTransCoder.TransformFinalBlock(ReponseOkFait, 0, ReponseOkFait.Length)
                    reponseOkCoder = Convert.ToBase64String(reponseOkCode)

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

                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)


                    Dim ReponseFait2() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

                    'création du clé
                    Dim ReponseKey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                    'chiffrement des données en clair
                    Dim repDes2 As New DESCryptoServiceProvider
                    repDes2.Key = ReponseKey2 : repDes2.IV = ReponseKey2
                    Dim repTransCoder2 As ICryptoTransform = repDes2.CreateEncryptor
                    Dim reponseCode2() As Byte = repTransCoder2.TransformFinalBlock(ReponseFait2, 0, ReponseFait2.Length)
                    reponseCoder = Convert.ToBase64String(reponseCode2)

                    .SubItems.Add(reponseCoder)




                    Dim ReponseOkFait2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

                    'création du clé
                    Dim ReponseOkKey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")


                    'chiffrement des données en clair
                    Dim repOkDes2 As New DESCryptoServiceProvider
                    repOkDes2.Key = ReponseOkKey2 : repOkDes2.IV = ReponseOkKey2
                    Dim repOkTransCoder2 As ICryptoTransform = repOkDes2.CreateEncryptor
                    Dim reponseOkCode2() As Byte = repOkTransCoder2.TransformFinalBlock(ReponseOkFait2, 0, ReponseOkFait2.Length)
                    reponseOkCoder = Convert.ToBase64String(reponseOkCode2)

                    .SubItems.Add(reponseOkCoder)


                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With

            End If


            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text


            OperationFait.Text = ""
            ' Clearing a non-empty Reponse re-enables BtnReponse through TextChanged, so it is
            ' switched off again at the end of this block.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' The whole of ListView1 is rewritten to textfile1 in the same pipe-delimited layout
            ' that BtnReponse_Click uses.
            Dim objWritter As New StreamWriter(textfile1)


            For Each sub_Item As ListViewItem In ListView1.Items
                objWritter.WriteLine(sub_Item.Text + "|" + sub_Item.SubItems(1).Text + "|" + sub_Item.SubItems(2).Text + "|" + sub_Item.SubItems(3).Text + "|" + sub_Item.SubItems(4).Text + "|" + sub_Item.SubItems(5).Text + "|" + sub_Item.SubItems(6).Text + "|" + sub_Item.SubItems(7).Text + "|" + sub_Item.SubItems(8).Text + "|" + sub_Item.SubItems(9).Text + "|" + sub_Item.SubItems(10).Text + "|" + sub_Item.SubItems(11).Text + "|" + sub_Item.SubItems(12).Text + "|" + sub_Item.SubItems(13).Text + "|" + sub_Item.SubItems(14).Text)

            Next
            objWritter.Close()


            BtnReponse.Enabled = False
            ' This enables moving to the next question, since the timeout has already recorded
            ' this one.
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, including a change made in code, enables the submit button. That is
    ''' why the handlers disable it after clearing the field.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
