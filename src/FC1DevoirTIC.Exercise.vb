Partial Public Class FC1DevoirTIC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses in this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Chrono holds the remaining countdown as text; Timer1_Tick decrements it.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 holds the history of attempts, one 15-column row per answer or timeout, and it is
    ''' the source written back to textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 to ListView5 are lookup tables filled from text files at load: subjects, lessons,
    ''' result options and the question bank.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' In ListView4, row 0 gives the success observation, points and time limit in columns 0, 1 and
    ''' 2; row 1 gives the failure observation and points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each ListView5 row is one question: column 0 is shown to the user and column 1 is the
    ''' expected answer.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' i is the index of the current question in ListView5.
    ''' </summary>
    Private i, d As Integer
    Private item4 As ListViewItem

    ''' <summary>
    ''' Loads all five tables, then opens the first question at once. The Fill calls must come
    ''' first, because the lines below read fixed rows of ListView2 to ListView5 and throw if a file
    ''' was missing or too short.
    ''' </summary>
    Private Sub FC1DevoirTIC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' chemin is put in front of each relative path. A failed load only leaves its list empty,
        ' because the Fill functions swallow the error.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionTIC.txt", "|")
        ' The level list holds a single entry, "1", which is selected here.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = NiveauFait.Items.Item(0)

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

        ' This needs at least five rows in ListView2, and a second row with at least five columns
        ' in ListView3.
        MatiereFait.Text = ListView2.Items(4).SubItems(0).Text
        LessonFait.Text = ListView3.Items(1).SubItems(4).Text
        ' i is still 0 here, so this reads the first question; it is replaced below once a random
        ' index is drawn.
        FQuestionTIC = ListView5.Items.Item(i)
        ' Ticks are raised on the UI thread, so no tick runs before Load has set Chrono on the
        ' next line.
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Dim rnd2 As Integer
        ' Randomize seeds Rnd from the system timer, so each run gives a different sequence.
        Randomize()
        ' Rnd is in [0, 1), so rnd2 is 0 to 19 and Nombre2 is 1 to 100. With Nombre2 = 7 and rnd2
        ' = 3, Nombre1 becomes 21; it is always a multiple of Nombre2 and can be 0.
        rnd2 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * rnd2
        i = ListView5.Items.Count
        ' Int(Count * Rnd) gives 0 to Count - 1; with 10 questions and Rnd = 0.95 it picks index
        ' 9. An empty ListView5 gives 0, and Item(0) throws.
        i = Int(i * (Rnd() + 0))
        FQuestionTIC = ListView5.Items.Item(i)
        OperationFait.Text = FQuestionTIC.SubItems(0).Text
        ' The expected answer is kept in Tampon1Ok and copied to ReponseOk only when the attempt
        ' is closed.
        Tampon1Ok.Text = FQuestionTIC.SubItems(1).Text

        ' Sets the screen for an open attempt: feedback hidden, answer box enabled, and both
        ' buttons disabled until the user types.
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
    ''' Reads a '|'-separated text file into ListView1, one item per line, with the first field as
    ''' the item text and the rest as subitems. Returns True when reading finishes and False when
    ''' any exception occurs; the exception is discarded and the callers ignore the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arlListOfLines As New ArrayList()
        Fill_TreeView = False '- Assume error condition
        Try
            Dim srInputFile As System.IO.StreamReader
            Dim sInputLine As String
            Dim astrItems() As String
            Dim lvItem As ListViewItem

            sInputLine = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is always replaced by '|'.
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file throws here and
            ' ends in the Catch with nothing loaded.
            srInputFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Lines are appended to the existing items, so loading twice duplicates them. An
                ' empty line still becomes one item with empty text.
                Do
                    sInputLine = srInputFile.ReadLine()
                    ' The final ReadLine returns Nothing, and this check keeps it from being
                    ' added.
                    If Not sInputLine Is Nothing Then
                        astrItems = sInputLine.Split(sSeperator)
                        lvItem = New ListViewItem(astrItems)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop Until sInputLine Is Nothing
                srInputFile.Close()
            End If


            Fill_TreeView = True '- If you get here then no errors
        Catch Ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same procedure as Fill_TreeView, filling ListView2 and falling back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arlListOfLines As New ArrayList()
        Fill_TreeView2 = False '- Assume error condition
        Try
            Dim srInputFile As System.IO.StreamReader
            Dim sInputLine As String
            Dim astrItems() As String
            Dim lvItem As ListViewItem

            sInputLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            srInputFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sInputLine = srInputFile.ReadLine()
                    If Not sInputLine Is Nothing Then
                        astrItems = sInputLine.Split(sSeperator)
                        lvItem = New ListViewItem(astrItems)
                        ListView2.Items.Add(lvItem)
                    End If
                Loop Until sInputLine Is Nothing
                srInputFile.Close()
            End If


            Fill_TreeView2 = True '- If you get here then no errors
        Catch Ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView3 and falling back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arlListOfLines As New ArrayList()
        Fill_TreeView3 = False '- Assume error condition
        Try
            Dim srInputFile As System.IO.StreamReader
            Dim sInputLine As String
            Dim astrItems() As String
            Dim lvItem As ListViewItem

            sInputLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            srInputFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sInputLine = srInputFile.ReadLine()
                    If Not sInputLine Is Nothing Then
                        astrItems = sInputLine.Split(sSeperator)
                        lvItem = New ListViewItem(astrItems)
                        ListView3.Items.Add(lvItem)
                    End If
                Loop Until sInputLine Is Nothing
                srInputFile.Close()
            End If


            Fill_TreeView3 = True '- If you get here then no errors
        Catch Ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView4 and falling back to textfile4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arlListOfLines As New ArrayList()
        Fill_TreeView4 = False '- Assume error condition
        Try
            Dim srInputFile As System.IO.StreamReader
            Dim sInputLine As String
            Dim astrItems() As String
            Dim lvItem As ListViewItem

            sInputLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"

            srInputFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sInputLine = srInputFile.ReadLine()
                    If Not sInputLine Is Nothing Then
                        astrItems = sInputLine.Split(sSeperator)
                        lvItem = New ListViewItem(astrItems)
                        ListView4.Items.Add(lvItem)
                    End If
                Loop Until sInputLine Is Nothing
                srInputFile.Close()
            End If


            Fill_TreeView4 = True '- If you get here then no errors
        Catch Ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView5 with the question bank and falling back to textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arlListOfLines As New ArrayList()
        Fill_TreeView5 = False '- Assume error condition
        Try
            Dim srInputFile As System.IO.StreamReader
            Dim sInputLine As String
            Dim astrItems() As String
            Dim lvItem As ListViewItem

            sInputLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            srInputFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sInputLine = srInputFile.ReadLine()
                    If Not sInputLine Is Nothing Then
                        astrItems = sInputLine.Split(sSeperator)
                        lvItem = New ListViewItem(astrItems)
                        ListView5.Items.Add(lvItem)
                    End If
                Loop Until sInputLine Is Nothing
                srInputFile.Close()
            End If


            Fill_TreeView5 = True '- If you get here then no errors
        Catch Ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Base64 of the DES-encrypted answers for the row being built; each submission or timeout
    ''' overwrites them.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' Closes the attempt on submission: reveals the expected answer, scores it as found or missed,
    ''' appends a history row, clears the inputs and rewrites textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' EnonceFait and ReponseEnonce show the user's answer beside the expected one, and both go
        ' into the history row.
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' Plain string equality, so an answer with an extra space, such as " 12" for "12", counts
        ' as wrong.
        If (Reponse.Text = Tampon1Ok.Text) Then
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
            ' After a correct answer, BtnOperation draws the next question, and the level can be
            ' changed again.
            BtnOperation.Enabled = True

            NiveauFait.Enabled = True
            ' Row 0 of ListView4 gives the success observation and points.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            ' Time used is the limit minus the count left: with a limit of 60 and Chrono at 45,
            ' Temps becomes 15.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If

        ' This test is the opposite of the one above and Reponse.Text does not change between
        ' them, so exactly one of the two blocks runs.
        If (Reponse.Text <> Tampon1Ok.Text) Then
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
            ' Row 1 of ListView4 gives the failure observation and points; the time limit still
            ' comes from row 0.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If

        ' Both branches append the same 15-column row: date, user, subject, lesson, level,
        ' question, encrypted answer, encrypted expected answer, the two shown answers,
        ' observation, time, points, Reste and ResteOk. The save loop reads columns 0 to 14 by
        ' index and depends on this order.
        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)


            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            Dim clearBytes As Byte()
            Dim Clef As Byte()
            clearBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The same eight UTF-8 bytes are used as the DES key and the IV; DES needs exactly
            ' eight bytes for each.
            Clef = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desKey As New System.Security.Cryptography.DESCryptoServiceProvider
            desKey.Key = Clef
            desKey.IV = Clef
            Dim encrypt As System.Security.Cryptography.ICryptoTransform
            encrypt = desKey.CreateEncryptor
            Dim ciphered As Byte()
            ' Default CBC mode with PKCS7 padding always adds padding, so an empty answer gives 8
            ' bytes (12 Base64 characters) and an 8-byte answer gives 16 bytes (24 characters).
            ciphered = encrypt.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
            reponseCoder = Convert.ToBase64String(ciphered)
            item.SubItems.Add(reponseCoder)

            Dim clearBytes1 As Byte()
            Dim Clef1 As Byte()
            ' The expected answer is encrypted the same way into its own column.
            clearBytes1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Clef1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desKey1 As New System.Security.Cryptography.DESCryptoServiceProvider
            desKey1.Key = Clef1
            desKey1.IV = Clef1
            Dim encrypt1 As System.Security.Cryptography.ICryptoTransform
            encrypt1 = desKey1.CreateEncryptor
            Dim ciphered1 As Byte()
            ciphered1 = encrypt1.TransformFinalBlock(clearBytes1, 0, clearBytes1.Length)
            reponseOkCoder = Convert.ToBase64String(ciphered1)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)

            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        Else

            ' Same row layout as the branch above.
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)

            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            Dim clearBytes As Byte()
            Dim Clef As Byte()
            clearBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Clef = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desKey As New System.Security.Cryptography.DESCryptoServiceProvider

            desKey.Key = Clef
            desKey.IV = Clef
            Dim encrypt As System.Security.Cryptography.ICryptoTransform
            encrypt = desKey.CreateEncryptor
            Dim ciphered As Byte()
            ciphered = encrypt.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
            reponseCoder = Convert.ToBase64String(ciphered)
            item.SubItems.Add(reponseCoder)

            Dim clearBytes1 As Byte()
            Dim Clef1 As Byte()
            clearBytes1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Clef1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desKey1 As New System.Security.Cryptography.DESCryptoServiceProvider
            desKey1.Key = Clef1
            desKey1.IV = Clef1
            Dim encrypt1 As System.Security.Cryptography.ICryptoTransform
            encrypt1 = desKey1.CreateEncryptor
            Dim ciphered1 As Byte()
            ciphered1 = encrypt1.TransformFinalBlock(clearBytes1, 0, clearBytes1.Length)
            reponseOkCoder = Convert.ToBase64String(ciphered1)
            item.SubItems.Add(reponseOkCoder)


            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)

            item.SubItems.Add(Observation.Text)

            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        End If
        ' The row is already built, so the fields can be reset for the next attempt.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' When Reponse held text, clearing it raises TextChanged, which enables BtnReponse; the
        ' button is disabled again at the end of this method.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""

        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The writer overwrites textfile1 with every row of ListView1, so the file always mirrors
        ' the list.
        Dim file As New System.IO.StreamWriter(textfile1)
        For Each someitem As ListViewItem In ListView1.Items

            ' Fields are joined with '|' for the loaders to split, so a '|' inside a plain-text
            ' field adds a column on reload. A row with fewer than 15 columns makes SubItems(14)
            ' throw.
            file.WriteLine(someitem.Text & "|" & someitem.SubItems(1).Text & "|" & someitem.SubItems(2).Text & "|" & someitem.SubItems(3).Text & "|" & someitem.SubItems(4).Text & "|" & someitem.SubItems(5).Text & "|" & someitem.SubItems(6).Text & "|" & someitem.SubItems(7).Text & "|" & someitem.SubItems(8).Text & "|" & someitem.SubItems(9).Text & "|" & someitem.SubItems(10).Text & "|" & someitem.SubItems(11).Text & "|" & someitem.SubItems(12).Text & "|" & someitem.SubItems(13).Text & "|" & someitem.SubItems(14).Text)
        Next
        file.Close()
        ' This must stay after the clearing above, or TextChanged would leave submission enabled.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts a new attempt with the same steps as the end of the Load handler: restarts the
    ''' countdown, draws a random question from ListView5 and reopens the answer box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' The countdown restarts from the limit in ListView4 row 0, column 2.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Dim rnd2 As Integer
        Randomize()
        rnd2 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * rnd2
        i = ListView5.Items.Count
        ' Gives an index from 0 to Count - 1, as in the Load handler.
        i = Int(i * (Rnd() + 0))
        FQuestionTIC = ListView5.Items.Item(i)
        OperationFait.Text = FQuestionTIC.SubItems(0).Text
        Tampon1Ok.Text = FQuestionTIC.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        ' Submission stays disabled until the user types, which fires Reponse_TextChanged.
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
    ''' Counts down and, at zero, closes the attempt as a timeout. It uses the same row-building and
    ''' save steps as BtnReponse_Click, and always scores with the failure row of ListView4.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decremented and stored back as text; the
        ' comparison below with 0 is numeric too.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            ' Unlike the submit path, there is no comparison here: the attempt is recorded as
            ' missed whatever was typed.
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full limit.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Same 15-column layout as in BtnReponse_Click.
            If ListView1.Items.Count = 0 Then
                Dim item As ListViewItem
                item = ListView1.Items.Add(DateDuJour.Text)


                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                Dim clearBytes As Byte()
                Dim Clef As Byte()
                clearBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Clef = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desKey As New System.Security.Cryptography.DESCryptoServiceProvider
                desKey.Key = Clef
                desKey.IV = Clef
                Dim encrypt As System.Security.Cryptography.ICryptoTransform
                encrypt = desKey.CreateEncryptor
                Dim ciphered As Byte()
                ciphered = encrypt.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
                reponseCoder = Convert.ToBase64String(ciphered)
                item.SubItems.Add(reponseCoder)

                Dim clearBytes1 As Byte()
                Dim Clef1 As Byte()
                clearBytes1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Clef1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desKey1 As New System.Security.Cryptography.DESCryptoServiceProvider
                desKey1.Key = Clef1
                desKey1.IV = Clef1
                Dim encrypt1 As System.Security.Cryptography.ICryptoTransform
                encrypt1 = desKey1.CreateEncryptor
                Dim ciphered1 As Byte()
                ciphered1 = encrypt1.TransformFinalBlock(clearBytes1, 0, clearBytes1.Length)
                reponseOkCoder = Convert.ToBase64String(ciphered1)
                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)

                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing
            Else

                Dim item As ListViewItem
                item = ListView1.Items.Add(DateDuJour.Text)

                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                Dim clearBytes As Byte()
                Dim Clef As Byte()
                clearBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Clef = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desKey As New System.Security.Cryptography.DESCryptoServiceProvider

                desKey.Key = Clef
                desKey.IV = Clef
                Dim encrypt As System.Security.Cryptography.ICryptoTransform
                encrypt = desKey.CreateEncryptor
                Dim ciphered As Byte()
                ciphered = encrypt.TransformFinalBlock(clearBytes, 0, clearBytes.Length)
                reponseCoder = Convert.ToBase64String(ciphered)
                item.SubItems.Add(reponseCoder)

                Dim clearBytes1 As Byte()
                Dim Clef1 As Byte()
                clearBytes1 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Clef1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desKey1 As New System.Security.Cryptography.DESCryptoServiceProvider
                desKey1.Key = Clef1
                desKey1.IV = Clef1
                Dim encrypt1 As System.Security.Cryptography.ICryptoTransform
                encrypt1 = desKey1.CreateEncryptor
                Dim ciphered1 As Byte()
                ciphered1 = encrypt1.TransformFinalBlock(clearBytes1, 0, clearBytes1.Length)
                reponseOkCoder = Convert.ToBase64String(ciphered1)
                item.SubItems.Add(reponseOkCoder)


                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)

                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing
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

            ' Same full rewrite of textfile1 as in BtnReponse_Click.
            Dim file As New System.IO.StreamWriter(textfile1)
            For Each someitem As ListViewItem In ListView1.Items

                file.WriteLine(someitem.Text & "|" & someitem.SubItems(1).Text & "|" & someitem.SubItems(2).Text & "|" & someitem.SubItems(3).Text & "|" & someitem.SubItems(4).Text & "|" & someitem.SubItems(5).Text & "|" & someitem.SubItems(6).Text & "|" & someitem.SubItems(7).Text & "|" & someitem.SubItems(8).Text & "|" & someitem.SubItems(9).Text & "|" & someitem.SubItems(10).Text & "|" & someitem.SubItems(11).Text & "|" & someitem.SubItems(12).Text & "|" & someitem.SubItems(13).Text & "|" & someitem.SubItems(14).Text)
            Next
            file.Close()
            ' Disabling after the clearing keeps TextChanged from reopening submission, and
            ' BtnOperation lets the user draw the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any edit to the answer box enables submission.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
